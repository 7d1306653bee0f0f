' Fetches sales detail through the gFrmモニター明細 dialog, keeps only rows whose KUBN is 30 and sorts
' them, then writes them to a CSV file or sets up a PDF file through gobjCommDB. The file routines
' fill the mstrCSV_Write_* inputs on gobjCommDB, call pfcCSV_Write_Main, then read
' mstrCSV_Write_File_Name and mintCSV_Write_Status back. gDBTableT is the table shared between the
' two halves: fcGet_Exec fills it and fncCSV_Write_Item reads it in row order. CSV lines go out in
' a fixed order: header, then column titles, then one line per row. Staff-code checks and the
' function-key handler share the flags mblnChk_Cancel and mblnERR_On.
Option Strict On

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

    '使用するフォーム コントロール
    '
    '使用する変数 
    '
    '
    '入力チェック定数
    '
    '-----------------------------------------------------------------------------------
    '機能      :PDFファイル　書き出し処理（コントロール）
    '           :USER作成（初期格納パスの取得をしている）
    '
    '戻り値    :0 - 正常終了
    '　　　　　:1 - 書き出すデータがありません
    '　　　　　:2 - ﾌｧｲﾙ書き出し時キャンセル
    '　　　　　:その他 - エラー
    '-----------------------------------------------------------------------------------
    '
    Private Function subPDFFile_Out() As Integer
        '
        Dim strFileName As String
        Dim intRtn As Integer
        '
        gobjCommDB.mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "ＰＤＦ書出し"               'インプット
        ' The PDF path always comes from gstrIniPDF_PATH; only the CSV routine can switch to the
        ' last-used path.
        gobjCommDB.mstrCSV_Write_Path = gstrIniPDF_PATH                                                                 'インプット
        ' Both full-width and half-width spaces are removed from the header before it is used. For
        ' example, a header of "入金 一覧" gives "入金一覧_" followed by gstrPGMID and ".PDF".
        gobjCommDB.mstrCSV_Write_Name = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_" & gstrPGMID & ".PDF"       'インプット
        gobjCommDB.mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"                                                    'インプット
        ' The extension check matches the single pattern in the filter on the line above.
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".PDF"                                                                    'インプット
        '
        Call gobjCommDB.pfcCSV_Write_Main()
        '
        strFileName = gobjCommDB.mstrCSV_Write_File_Name                                                                'アウトプット
        ' These outputs are valid only after pfcCSV_Write_Main has run. The status picks the
        ' message: 0 gives 29, 1 gives 21, 2 gives 23, and any other value gives 20.
        intRtn = gobjCommDB.mintCSV_Write_Status                                                                        'アウトプット
        Select Case intRtn
            Case 0                  '正常終了
                '
                With gobjCommDB
                    ' The panel text is replaced only when the message is found. Otherwise
                    ' cntsubFP_Disp(5) shows whatever mcntFPstrMsg already held.
                    If .FncGET_MSG(29, 29) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)
                '
            Case 1                  '書き出すデータがありません
                '
                With gobjCommDB
                    If .FncGET_MSG(21, 21) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)
                '
            Case 2                  'キャンセル
                '
                With gobjCommDB
                    If .FncGET_MSG(23, 23) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)
                '
            Case Else               'エラー
                '
                With gobjCommDB
                    If .FncGET_MSG(20, 20) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)
                '
        End Select
        '
        Return intRtn
    End Function
    '
    '----------------------------------------------------------------------------
    '機能      :モニター画面で検索し、結果を並び替える
    '
    '戻り値    :True - データあり / False - データなし
    '----------------------------------------------------------------------------
    Private Function fcGet_Exec() As Boolean                                                '[d_1]
        '
        Dim hit行 As DataRow
        Dim hitTbl_Tanto As DataTable
        Dim outTbl_Tanto As DataTable
        Dim i As Integer
        Dim strSORT As String
        Dim buf As DataView
        Dim rowBuf As DataRowView
        '
        mdecRec_Cnt = 0
        mdecRec_Cnt_M = 0
        mdecRec_Cnt_T = 0
        '/====================================================================== [d_1]
        With gFrmモニター明細
            '初期化
            .subPara_new()
            '
            gPara基本 = .gPara基本
            ' The dialog's parameter arrays are copied out after subPara_new resets them. They are
            ' edited here and assigned back to the dialog before ShowDialog.
            gpara取得M = .gpara取得M
            gpara取得T = .gpara取得T
            '
            .gintBaraType = C_基本
            ' The dialog is asked for totals only, from C_売上_T, with no detail rows and no sort.
            .gintTABLE = C_売上_T
            .gblnGeT明細 = False
            .gblnGet合計 = True
            .gblnFrmDisp = True                                  'フレームを表示するか？
            .gblnSort = False
            '順序を付加
            For i = 1 To CInt(mintMax_項目 / 2)
                ' Only the first half of the items gets an order. The division is floating-point
                ' and CInt rounds to even, so a mintMax_項目 of 7 gives 3.5, which becomes 4 items,
                ' and 5 gives 2.5, which becomes 2.
                gPara基本(i).intOrderBy = gudt項目Data(i).mintOrder
            Next
            '
            Call sub検索条件設定()

            ' Fetch flags are set for indexes 2 through 60 on both the M and the T sides; indexes
            ' below 2 keep what sub検索条件設定 left.
            For i = 2 To 60
                gpara取得M(i).blnGetFlag = True
                gpara取得T(i).blnGetFlag = True
            Next i
            '
            .gPara基本 = gPara基本
            .gpara取得M = gpara取得M
            .gpara取得T = gpara取得T
            '
            .ShowDialog()
            ' ShowDialog blocks, so the result tables and counts are read only after the dialog
            ' closes. The total record count is the M count plus the T count.
            gDBTableM = .gdtbOutTableM
            gDBTableT = .gdtbOutTableT
            mdecRec_Cnt_M = .gintRowCoM
            mdecRec_Cnt_T = .gintRowCoT
            mdecRec_Cnt = .gintRowCoM + .gintRowCoT
            '
        End With
        '/====================================================================== [d_1]
        '　一覧の並び替え
        '店舗・得意先・伝票日付・伝票番号の順にする
        outTbl_Tanto = gDBTableT.Clone
        ' DataView sorts each column ascending, so rows come out by shop, then customer, then slip
        ' date, then slip number.
        strSORT = ""
        strSORT = "TENPO , KYAKU , DDATE , DENP"
        '
        For i = 0 To gDBTableT.Rows.Count - 1
            hit行 = gDBTableT.Rows(i)
            ' Only rows whose KUBN equals 30 are kept. A DBNull or non-numeric KUBN
            ' throws here instead of being skipped.
            If CType(hit行("KUBN"), Integer) = 30 Then
                ' ImportRow copies the row's values into the clone, whose columns match gDBTableT.
                outTbl_Tanto.ImportRow(hit行)
            End If
        Next
        '
        gDBTableT.Clear()
        ' gDBTableT and the dialog's gdtbOutTableT are the same table, so Clear also empties the
        ' dialog's copy before the filtered table takes its place.
        gDBTableT = outTbl_Tanto
        buf = gDBTableT.DefaultView()
        ' Rows are imported in the sorted view's order, so the sort becomes the physical row
        ' order. fncCSV_Write_Item depends on this because it walks Rows directly.
        hitTbl_Tanto = gDBTableT.Clone
        buf.Sort = strSORT
        For Each rowBuf In buf
            hitTbl_Tanto.ImportRow(rowBuf.Row)
        Next rowBuf

        gDBTableT.Clear()
        ' The checks below use mdecRec_Cnt_T as the dialog reported it, before the KUBN filter. If
        ' every row has another KUBN, the function still returns True and gDBTableT is empty.
        gDBTableT = hitTbl_Tanto
        '
        Refresh()
        '
        If mdecRec_Cnt_T >= 0 Then
            ' At zero rows, message 15 is shown and focus returns to mTxtBox. mTxtBox
            ' must already be set, or Focus throws.
            If mdecRec_Cnt_T = 0 Then
                With gobjCommDB
                    If .FncGET_MSG(15, 15) = True Then
                        'データが存在しません。
                        MsgBox(.mstrMsg_1)
                    End If
                End With
                '
                mTxtBox.Focus()
                ' When the count is zero, message 15 appears in a MsgBox and the function returns
                ' False, so callers treat the search as finding nothing.
                fcGet_Exec = False
                Exit Function
            End If
            '
        Else
            ' A negative count also returns False, but without a message or a change of focus.
            fcGet_Exec = False
            Exit Function
        End If
        '
        Return True
        '
    End Function
    '
    '
    '登録後の処理
    Private Sub subChangeState(ByVal mode As Integer)
        '
        If mode = 0 Then  '次の思考から
            ' Fkey(F中止) is False for mode 0 and True for any other mode, including negatives.
            Fkey(F中止) = False 'DISABLE
        Else  '当日の場合
            Fkey(F中止) = True
        End If
        '
        '抽出がない場合は次データ検索を非表示
        If mbln有効(0) = False Then  '選択できるデータがない or 選択をキャンセルされた
            ' Print, quick print, PDF and CSV always get the same value: True when mbln有効(0) is
            ' False, and False otherwise. subFkey_Function applies both this and the F中止 setting.
            Fkey(F印刷) = True
            Fkey(F即印刷) = True
            Fkey(FＰＤＦ) = True
            Fkey(FＣＳＶ) = True
        Else
            Fkey(F印刷) = False
            Fkey(F即印刷) = False
            Fkey(FＰＤＦ) = False
            Fkey(FＣＳＶ) = False
        End If
        '
        Call subFkey_Function()
    End Sub
    '
    '----------------------------------------------------------------------------------------------------
    'TANTO_GET処理
    '
    '機能      :指定された担当者コードの基本情報を取得する
    '
    '引数      :パスワードをチェックするかしないかのフラグ
    '
    '機能説明  :
    '
    '備考      :
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)
        '
        Dim lngTanto As Long
        Dim blnTanto As Boolean
        '
        mblnERR_On = True
        '
        If mblnChk_Cancel = False Then                            'CHECKボックスでESC入力されたか？
            '
            lngTanto = CLng((CntHP.mcntHP_NAME(8)))              'テキストから担当者コードを数値化する
            '
            gobjTanto.mintKAISYA = gintIni会社                    '会社コードをクラスのインスタンスへセット
            ' lngTanto comes from CLng of name field 8. An empty or non-numeric entry throws
            ' before the check runs, and "12.5" rounds to even, giving 12. The company and the
            ' code are set on gobjTanto before fncTANTO_Check is called.
            gobjTanto.mlngCD = lngTanto                           'コードをクラスのインスタンスへセット
            blnTanto = gobjTanto.fncTANTO_Check                   '担当者コード正当性チェックの実行
            '
            If blnTanto = True Then                               '担当者コードが正しかったなら
                '
                If blnCheck = False Then
                    ' mblnERR_On was set at entry, and only subTANTO_OK clears it. Every failure
                    ' path therefore leaves it True.
                    Call subTANTO_OK(lngTanto)
                Else
                    ' A stored password of 0 skips the password dialog entirely.
                    If gobjTanto.mintPassWord = 0 Then
                        Call subTANTO_OK(lngTanto)
                    Else
                        ' The value entered in the modal password dialog is compared with the
                        ' staff record's mintPassWord after the dialog closes.
                        gobjPassWord.ShowDialog()

                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            Call subTANTO_OK(lngTanto)
                        Else
                            With gobjCommDB
                                If .FncGET_MSG(31, 31) = True Then
                                    MsgBox(.mstrMsg_1)                                                  'パスワードが異なります。
                                End If
                            End With

                            ' A wrong password shows message 31 in a MsgBox, keeps the error flag
                            ' set and calls subHome_Key_Down(0).
                            mblnERR_On = True
                            subHome_Key_Down(0)
                        End If
                    End If
                End If
                '
            Else
                With gobjCommDB
                    ' An unknown code puts message 87 into name field 9 instead of showing a
                    ' MsgBox.
                    If .FncGET_MSG(87, 87) = True Then                'マスターにありません
                        CntHP.mcntHP_NAME(9) = .mstrMsg_1
                    End If
                End With

                mblnERR_On = True
                subHome_Key_Down(0)                       'フォームへのキーイベントの発生を無効にする
            End If
            '
        End If
        '
        Call CntHP.mcntHP_Disp()
        ' The display refreshes and the cancel flag clears on every path, including one skipped by
        ' the cancel flag. A cancel set by CntFP_cntFkey_Mouse therefore suppresses only one
        ' validation.
        mblnChk_Cancel = False
        '
    End Sub
    '
    '----------------------------------------------------------------------------------------------------
    '担当者コード正当時の処理
    '
    '機能      :担当者コードの正当時に必要処理を行う
    '
    '引数      :担当者コード
    '
    '機能説明  :グローバルの書き換え / 明細処理の初期化
    '
    '備考      :
    '----------------------------------------------------------------------------------------------------
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        '
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "00000")
        ' The code is zero-padded to five digits, so 123 shows as "00123", while 123456 keeps all
        ' six digits.
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        '
        glngIni担当者 = lngTANTO
        ' The accepted code and its level become the global settings before sub画面項目セット処理 resets
        ' the screen items.
        gintIni担当Level = gobjTanto.mintLevel
        '
        mblnERR_On = False
        '
        '↓画面の初期値→値のセット(ユーザーカスタマイズ部分)↓
        Call sub画面項目セット処理()

    End Sub
    '
    '
    Private Sub subＣＳＶ書出処理()
        '
        Dim strFileName As String
        Dim intRtn As Integer
        '
        With gobjCommDB
            ' Message 26 is shown before the save dialog opens.
            If .FncGET_MSG(26, 26) = True Then
                ' This message appears before the file step starts and is replaced by one of the
                ' result messages below.
                CntFP.mcntFPstrMsg = .mstrMsg_1
            End If
        End With
        '
        CntFP.cntsubFP_Disp(5)
        '
        gobjCommDB.mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "ＣＳＶ書出し"
        ' Only a value of exactly 1 selects the remembered path; any other value falls back to the
        ' configured CSV path.
        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        ' The name is built the same way as the PDF name, but with ".csv". For example, "入金 一覧"
        ' gives "入金一覧_" followed by gstrPGMID and ".csv".
        gobjCommDB.mstrCSV_Write_Name = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_" & gstrPGMID & ".csv"
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"
        '
        Call gobjCommDB.pfcCSV_Write_Main()
        '
        strFileName = gobjCommDB.mstrCSV_Write_File_Name
        ' As with the PDF routine, these outputs are read only after pfcCSV_Write_Main returns.
        intRtn = gobjCommDB.mintCSV_Write_Status
        Select Case intRtn
            Case 0 '書き出し成功
                ' The header and title lines are written first, then every row. Message 27 appears
                ' and the path is remembered for next time only if all writes succeed. When a
                ' write fails, the called function has already shown message 20.
                If fncCSV_Write_Head() = True Then
                    If fncCSV_Write_Item() = True Then
                        '
                        With gobjCommDB
                            If .FncGET_MSG(27, 27) = True Then
                                CntFP.mcntFPstrMsg = .mstrMsg_1
                            End If
                        End With
                        CntFP.cntsubFP_Disp(5)
                        '
                        gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path
                        '
                    End If
                End If
                '
            Case 1 '書き出せるデータがない
                With gobjCommDB
                    ' No data gives message 21, the same as in the PDF routine.
                    If .FncGET_MSG(21, 21) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)
            Case 2 'キャンセルされた
                With gobjCommDB
                    ' Cancel shows message 22 here.
                    If .FncGET_MSG(22, 22) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)
            Case Else 'その他のエラー
                With gobjCommDB

                    ' Any status other than 0, 1 or 2 shows message 20 on the panel.
                    If .FncGET_MSG(20, 20) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp(5)

        End Select
        '
    End Sub
    '
    Private Function fncCSV_Write_Head() As Boolean
        '
        Dim strHead1 As String
        '
        strHead1 = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "(" & gstrPGMID & ")" & vbNewLine
        ' The header line is the spaceless title followed by the program id in parentheses and a
        ' newline. For example, "入金 一覧" gives "入金一覧(" plus gstrPGMID plus ")". This is the only
        ' write in the module that passes False as the second argument.
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, False, strHead1) = True Then
            ' Column titles are written only after the header succeeds. The title function shows
            ' its own error message, so none is shown here.
            If fncCSV_Write_Title() = True Then
                '
                Return True
                '
            Else
                Return False
                '
            End If
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) = True Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            Return False
        End If
    End Function
    '
    '----------------------------------------------------------------------------
    '機能      :ＣＳＶ見出し行の書き出し
    '
    '戻り値    :True - 正常 / False - エラー
    '----------------------------------------------------------------------------
    Private Function fncCSV_Write_Title() As Boolean

        Dim strTitle As String

        ' The titles form 11 columns, with an empty one in ninth place. That empty column sits
        ' above the payment-type name, which each row writes right after the DKUBN code.
        strTitle = "店舗,店舗名称,伝票日付,伝票番号,得意先コード,"
        strTitle = strTitle & "得意先名称,担当者,入金区分,,入金金額,"
        strTitle = strTitle & "*--------------------　　備　　考　　--------------------*"
        ' A failed write returns False, and fncCSV_Write_Head passes that up, so no rows are
        ' written.
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strTitle) = True Then
            Return True
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) = True Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            Return False
        End If
    End Function
    '
    Private Function fncCSV_Write_Item() As Boolean
        '
        Dim intCol As Integer
        Dim intRead As Integer
        Dim row As DataRow
        Dim strDetail As String
        Dim ky(0) As Object
        Dim ky2(1) As Object
        Dim blnKyaku_Get As Boolean
        '
        Dim rowTenpo As DataRow
        Dim rowNyukin As DataRow
        '
        intCol = gDBTableT.Columns.Count
        intRead = 0
        '
        CntFP.mcntFPintPbar(0) = gDBTableT.Rows.Count            ''No1.Maximum
        CntFP.mcntFPintPbar(1) = intRead                          ''No1.Value
        '
        fncCSV_Write_Item = True
        '
        For Each row In gDBTableT.Rows
            intRead = intRead + 1
            CntFP.mcntFPintPbar(1) = intRead
            CntFP.cntsubFP_Disp(6)
            '
            strDetail = ""
            ' Fields are joined with commas and no quoting. A comma inside a value such as MEMO1
            ' or a name therefore adds a column.
            strDetail = strDetail & row("TENPO").ToString & ","
            ky(0) = CType(row("TENPO"), Integer)
            ' Rows.Find needs gdtbTenpo to have a one-column primary key matching this one-element
            ' key. A DBNull TENPO fails the Integer conversion and throws.
            rowTenpo = gdtbTenpo.Rows.Find(ky)
            If rowTenpo Is Nothing = True Then
                With gobjCommDB
                    If .FncGET_MSG(87, 87) = True Then
                        ' When the shop is missing, message 87's text fills the name column. If
                        ' that message is also missing, nothing is appended, and every later field
                        ' moves one column left.
                        strDetail = strDetail & .mstrMsg_1 & ","
                    End If
                End With
            Else
                strDetail = strDetail & rowTenpo("NM").ToString & ","
            End If
            strDetail = strDetail & row("DDATE").ToString & ","    ''伝票日付
            strDetail = strDetail & row("DENP").ToString & ","    ''伝票番号
            strDetail = strDetail & row("KYAKU").ToString & ","    ''得意先コード
            '
            ReDim gobjKmf.mudtKMF(0)
            With gobjKmf
                .mudtKMF(0).mintKAISYA = gintIni会社
                .mudtKMF(0).mlngCD = CType(row("KYAKU"), Long)
                blnKyaku_Get = .fnc顧客_get
            End With
            '
            If blnKyaku_Get = True Then
                ' The customer name is taken only when fnc顧客_get returns True. Otherwise message
                ' 87 is written, just as for a missing shop.
                strDetail = strDetail & gobjKmf.mudtKMF(0).mstrNM & ","    '得意先名称
            Else
                With gobjCommDB
                    If .FncGET_MSG(87, 87) = True Then
                        strDetail = strDetail & .mstrMsg_1 & ","
                    End If
                End With
            End If
            '
            strDetail = strDetail & row("TANTO").ToString & ","    '担当者
            strDetail = strDetail & row("DKUBN").ToString & ","    '区分
            '
            ky2(0) = 2
            ' The lookup key has two parts, a fixed 2 and the row's DKUBN, so DKUBN 5 looks up (2,
            ' 5). gdtbSname therefore needs a two-column primary key.
            ky2(1) = CType(row("DKUBN"), Integer)
            rowNyukin = gdtbSname.Rows.Find(ky2)
            '
            If rowNyukin Is Nothing = True Then
                With gobjCommDB
                    If .FncGET_MSG(87, 87) = True Then
                        strDetail = strDetail & .mstrMsg_1 & ","
                    End If
                End With
            Else
                strDetail = strDetail & rowNyukin("NM").ToString & ","    '入金区分
            End If
            strDetail = strDetail & row("DATA1").ToString & ","    ''金額
            ' A trailing comma follows MEMO1, so each data line has 12 comma-separated fields
            ' against 11 title columns.
            strDetail = strDetail & row("MEMO1").ToString & ","    ''備考
            '
            If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strDetail) = True Then
            Else
                With gobjCommDB
                    If .FncGET_MSG(20, 20) = True Then
                        MsgBox(.mstrMsg_1)
                    End If
                End With
                ' A failed write shows message 20 and stops at this row. Lines already written
                ' stay in the file.
                Return False
            End If
        Next

    End Function
    '---------------------------------[067]-------------------------------
    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse

        ' On key-up, exit checking is turned back on for all 60 From/To boxes, and both the cancel
        ' and F-button flags are cleared.
        If e = False Then   'KeyUp

            mblnChk_Cancel = False
            mblnFButton_On = False
            txt日付From.NnsExitCheck = True
            txt時間From.NnsExitCheck = True
            txt店舗From.NnsExitCheck = True
            txt大分類From.NnsExitCheck = True
            txt分類From.NnsExitCheck = True
            txt部門From.NnsExitCheck = True
            txt仕入From.NnsExitCheck = True
            txtメーカーFrom.NnsExitCheck = True
            txtクラスFrom.NnsExitCheck = True
            txt商品From.NnsExitCheck = True
            txt担当From.NnsExitCheck = True
            txt顧客From.NnsExitCheck = True
            txt客層From.NnsExitCheck = True
            txt酒級From.NnsExitCheck = True
            txtレジ番号From.NnsExitCheck = True
            txt棚番号From.NnsExitCheck = True
            txt端末番号From.NnsExitCheck = True
            txt区分From.NnsExitCheck = True
            txt振替区分From.NnsExitCheck = True
            txt伝票番号From.NnsExitCheck = True
            txt特売From.NnsExitCheck = True
            txt委託From.NnsExitCheck = True
            txt移動先店舗From.NnsExitCheck = True
            txt年月From.NnsExitCheck = True
            txt伝票日付From.NnsExitCheck = True
            txt入荷日付From.NnsExitCheck = True
            txt発注日付From.NnsExitCheck = True
            txtダミー1From.NnsExitCheck = True
            txtダミー2From.NnsExitCheck = True
            txtダミー3From.NnsExitCheck = True
            txt日付To.NnsExitCheck = True
            txt時間To.NnsExitCheck = True
            txt店舗To.NnsExitCheck = True
            txt大分類To.NnsExitCheck = True
            txt分類To.NnsExitCheck = True
            txt部門To.NnsExitCheck = True
            txt仕入To.NnsExitCheck = True
            txtメーカーTo.NnsExitCheck = True
            txtクラスTo.NnsExitCheck = True
            txt商品To.NnsExitCheck = True
            txt担当To.NnsExitCheck = True
            txt顧客To.NnsExitCheck = True
            txt客層To.NnsExitCheck = True
            txt酒級To.NnsExitCheck = True
            txtレジ番号To.NnsExitCheck = True
            txt棚番号To.NnsExitCheck = True
            txt端末番号To.NnsExitCheck = True
            txt区分To.NnsExitCheck = True
            txt振替区分To.NnsExitCheck = True
            txt伝票番号To.NnsExitCheck = True
            txt特売To.NnsExitCheck = True
            txt委託To.NnsExitCheck = True
            txt移動先店舗To.NnsExitCheck = True
            txt年月To.NnsExitCheck = True
            txt伝票日付To.NnsExitCheck = True
            txt入荷日付To.NnsExitCheck = True
            txt発注日付To.NnsExitCheck = True
            txtダミー1To.NnsExitCheck = True
            txtダミー2To.NnsExitCheck = True
            txtダミー3To.NnsExitCheck = True

        Else

            ' Only F終了, F中止 and F担当 do anything when pressed. Every other key leaves the boxes and
            ' flags unchanged.
            Select Case intI 'ｆ番号

                Case F終了, F中止, F担当 'ファンクションボタンが押されている場合

                    ' The active control's Tag picks the one box whose exit check is turned off.
                    ' Tags are matched against a mix of constants and literal numbers. A Tag of
                    ' Nothing converts to 0 and matches no case, while a non-numeric Tag string
                    ' throws.
                    Select Case CType(Me.ActiveControl.Tag, Integer)
                        Case C_日付_From
                            txt日付From.NnsExitCheck = False
                        Case C_日付_To
                            txt日付To.NnsExitCheck = False
                        Case C_時間_From
                            txt時間From.NnsExitCheck = False
                        Case C_時間_To
                            txt時間To.NnsExitCheck = False
                        Case 5
                            txt店舗From.NnsExitCheck = False
                        Case 6
                            txt店舗To.NnsExitCheck = False
                        Case 7
                            txt大分類From.NnsExitCheck = False
                        Case 8
                            txt大分類To.NnsExitCheck = False
                        Case 9
                            txt分類From.NnsExitCheck = False
                        Case 10
                            txt分類To.NnsExitCheck = False
                        Case 11
                            txt部門From.NnsExitCheck = False
                        Case 12
                            txt部門To.NnsExitCheck = False
                        Case 13
                            txt仕入From.NnsExitCheck = False
                        Case 14
                            txt仕入To.NnsExitCheck = False
                        Case C_メーカー_From
                            txtメーカーFrom.NnsExitCheck = False
                        Case C_メーカー_To
                            txtメーカーTo.NnsExitCheck = False
                        Case C_クラス_From
                            txtクラスFrom.NnsExitCheck = False
                        Case C_クラス_To
                            txtクラスTo.NnsExitCheck = False
                        Case C_商品_From
                            txt商品From.NnsExitCheck = False
                        Case C_商品_To
                            txt商品To.NnsExitCheck = False
                        Case 21
                            txt担当From.NnsExitCheck = False
                        Case 22
                            txt担当To.NnsExitCheck = False
                        Case C_顧客_From
                            txt顧客From.NnsExitCheck = False
                        Case C_顧客_To
                            txt顧客To.NnsExitCheck = False
                        Case 25
                            txt客層From.NnsExitCheck = False
                        Case 26
                            txt客層To.NnsExitCheck = False
                        Case C_酒級_From
                            txt酒級From.NnsExitCheck = False
                        Case C_酒級_To
                            txt酒級To.NnsExitCheck = False
                        Case C_レジ番号_From
                            txtレジ番号From.NnsExitCheck = False
                        Case C_レジ番号_To
                            txtレジ番号To.NnsExitCheck = False
                        Case 31
                            txt棚番号From.NnsExitCheck = False
                        Case 32
                            txt棚番号To.NnsExitCheck = False
                        Case 33
                            txt端末番号From.NnsExitCheck = False
                        Case 34
                            txt端末番号To.NnsExitCheck = False
                        Case C_区分_From
                            txt区分From.NnsExitCheck = False
                        Case C_区分_To
                            txt区分To.NnsExitCheck = False
                        Case C_振替区分_From
                            txt振替区分From.NnsExitCheck = False
                        Case C_振替区分_To
                            txt振替区分To.NnsExitCheck = False
                        Case 39
                            txt伝票番号From.NnsExitCheck = False
                        Case 40
                            txt伝票番号To.NnsExitCheck = False
                        Case C_特売_From
                            txt特売From.NnsExitCheck = False
                        Case C_特売_To
                            txt特売To.NnsExitCheck = False
                        Case C_委託_From
                            txt委託From.NnsExitCheck = False
                        Case C_委託_To
                            txt委託To.NnsExitCheck = False
                        Case C_移動先店舗_From
                            txt移動先店舗From.NnsExitCheck = False
                        Case C_移動先店舗_To
                            txt移動先店舗To.NnsExitCheck = False
                        Case C_年月_From
                            txt年月From.NnsExitCheck = False
                        Case C_年月_To
                            txt年月To.NnsExitCheck = False
                        Case C_伝票日付_From
                            txt伝票日付From.NnsExitCheck = False
                        Case C_伝票日付_To
                            txt伝票日付To.NnsExitCheck = False
                        Case C_入荷日付_From
                            txt入荷日付From.NnsExitCheck = False
                        Case C_入荷日付_To
                            txt入荷日付To.NnsExitCheck = False
                        Case C_発注日付_From
                            txt発注日付From.NnsExitCheck = False
                        Case C_発注日付_To
                            txt発注日付To.NnsExitCheck = False
                        Case C_ダミー1_From
                            txtダミー1From.NnsExitCheck = False
                        Case C_ダミー1_To
                            txtダミー1To.NnsExitCheck = False
                        Case C_ダミー2_From
                            txtダミー2From.NnsExitCheck = False
                        Case C_ダミー2_To
                            txtダミー2To.NnsExitCheck = False
                        Case C_ダミー3_From
                            txtダミー3From.NnsExitCheck = False
                        Case C_ダミー3_To
                            txtダミー3To.NnsExitCheck = False

                    End Select

                    ' The cancel flag is raised only while a staff-code error is pending and the
                    ' F-button flag is off. subTANTO_Get then skips validation once and clears the
                    ' flag.
                    If mblnERR_On = True And mblnFButton_On = False Then mblnChk_Cancel = True

            End Select

        End If


    End Sub
    '---------------------------------[067]-------------------------------

End Class
