' Drives a report screen's keys and lookups: function keys run print, preview, PDF, CSV, clear,
' close, staff change and settings; the Home key opens a calendar or a master picker; lookup
' tables supply names for codes. For print, preview, PDF and CSV, the handler first blocks on a
' pending input error, copies the checked radio button into gintRbnFlag, runs subSearch_Syori, and
' acts only when mdecRec_Cnt is positive. A master pick travels through shared fields:
' subHome_Key_Down stores the code and name in mstrCd and mstrNm, sets mintHomeFlag and moves
' focus, and the LostFocus handler of the box being left copies them in. mblnERR_On and
' mblnChk_Cancel are shared by the LostFocus handlers, the Home-key code and the function-key
' handler, to hold an input error and to skip checks while focus is being moved by code. The
' subGetXxxNM routines each fill one keyed name table for the configured company, and
' fncClass_Nm_Get reads the class table.
Option Strict Off
Option Explicit On

Partial Public Class mFrmMT0902
	Inherits System.Windows.Forms.Form

#Region "　共通処理（Ｆキー処理）"

	''' <summary>
	''' Runs for each function key pressed on CntFP, with e holding the key code compared against
	''' the F-key constants below. The progress bar, status bar and message line are cleared before
	''' any branch, so a message from an earlier key never lingers.
	''' </summary>
	Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Dim intTrancRtn As Integer

		' A new report form is created on every key press, so the Dispose after ShowDialog in one
		' branch never touches the form used by the next press.
		Dim mFrmRptPrint As New mFrmRptPrint()

		' Publishes this form's key panel in the shared gcntFP before any branch runs.
		gcntFP = Me.CntFP

		Me.CntFP.mcntFPintPbar(1) = 0                       'プログレスバー初期化

		Me.CntFP.cntsubFP_Disp(6)                           'ステータスバー消去

        Me.CntFP.mcntFPstrMsg = ""                          'メッセージを消す
        Me.CntFP.cntsubFP_Disp(5)

        '入力ボックスが値の誤りでフォーカスを取り戻したまま、または空のまま（抜ける時の検査が動いていない）なら入力エラー
        If TypeOf Me.ActiveControl Is NnsTextBox.NnsTextBox Then
            ' Or evaluates both sides, and this line can only set mblnERR_On; clearing it is left
            ' to the LostFocus handlers, so an error flagged there stays in force here.
            If CType(Me.ActiveControl, NnsTextBox.NnsTextBox).NnsErrValue = True Or Me.ActiveControl.Text = "" Then mblnERR_On = True
        End If

        ' The branches are exclusive; a code matching no constant falls through without doing
        ' anything beyond the clearing above.
        If e = F終了 Then '１が指定された時
            Me.Close()                                  '終了ボタン処理
        ElseIf e = F中止 Then '３が指定された時
            Call sub画面初期化()                            'クリアボタン処理
        ElseIf e = F印刷 Then '５が指定された時
            ' The same gate opens the print, preview, PDF and CSV branches: with an input error
            ' pending, message 17 is shown and no search runs.
            If mblnERR_On = True Then
                If gobjCommDB.FncGET_MSG(17, 17) = True Then
                    'Ｆ５時入力エラーがあります。
                    Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)
            Else
                ' When no radio button is checked, gintRbnFlag keeps whatever value it already
                ' had.
                If rbn1_1.Checked = True Then
                    gintRbnFlag = 1
                ElseIf rbn2_1.Checked = True Then
                    gintRbnFlag = 2
                ElseIf rbn3_1.Checked = True Then
                    gintRbnFlag = 3
                ElseIf rbn4_1.Checked = True Then
                    gintRbnFlag = 4
                End If

                ' The search runs before any output, and mdecRec_Cnt is read right after it; with
                ' zero records nothing is printed and no message is shown in this branch.
                Call subSearch_Syori()                          'データ検索処理
                If mdecRec_Cnt > 0 Then                         'すでにデータが存在している
                    ' The three report branches differ only in this value before ShowDialog: 1
                    ' here, 2 under F6 and 3 under F7.
                    gintPrintType = 1
                    Call mFrmRptPrint.ShowDialog()              '印刷実行
                    mFrmRptPrint.Dispose()
                End If
            End If
        ElseIf e = F即印刷 Then '６が指定された時
            If mblnERR_On = True Then
                If gobjCommDB.FncGET_MSG(17, 17) = True Then
                    'Ｆ６時入力エラーがあります。
                    Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)
            Else
                If rbn1_1.Checked = True Then
                    gintRbnFlag = 1
                ElseIf rbn2_1.Checked = True Then
                    gintRbnFlag = 2
                ElseIf rbn3_1.Checked = True Then
                    gintRbnFlag = 3
                ElseIf rbn4_1.Checked = True Then
                    gintRbnFlag = 4
                End If

                Call subSearch_Syori()                          'データ検索処理
                If mdecRec_Cnt > 0 Then                         'すでにデータが存在している
                    ' Message 24 is shown and Refresh paints it at once, because ShowDialog blocks
                    ' this form until the preview closes; message 25 then replaces it.
                    If gobjCommDB.FncGET_MSG(24, 24) = True Then
                        Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                    Me.CntFP.Refresh()                                                      'メッセージを表示

                    gintPrintType = 2
                    Call mFrmRptPrint.ShowDialog()                  'プレビュー表示実行
                    mFrmRptPrint.Dispose()

                    If gobjCommDB.FncGET_MSG(25, 25) = True Then
                        Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                    Me.CntFP.Refresh()                                                      'メッセージを表示
                End If

                End If
		ElseIf e = FＰＤＦ Then								'７が指定された時
			If mblnERR_On = True Then
                If gobjCommDB.FncGET_MSG(17, 17) = True Then
                    'Ｆ7時入力エラーがあります。
                    Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)
            Else
                If rbn1_1.Checked = True Then
                    gintRbnFlag = 1
                ElseIf rbn2_1.Checked = True Then
                    gintRbnFlag = 2
                ElseIf rbn3_1.Checked = True Then
                    gintRbnFlag = 3
                ElseIf rbn4_1.Checked = True Then
                    gintRbnFlag = 4
                End If

                Call subSearch_Syori()                          'データ検索処理
                If mdecRec_Cnt > 0 Then                         'すでにデータが存在している
                    If gobjCommDB.FncGET_MSG(28, 28) = True Then
                        Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                    End If

                    Me.CntFP.cntsubFP_Disp(5)

                    ' The report form is shown only when subPDFFile_Out returns 0; any other
                    ' return skips it and leaves message 28 on screen.
                    intTrancRtn = subPDFFile_Out()
                    If intTrancRtn = 0 Then
                        gintPrintType = 3
                        Call mFrmRptPrint.ShowDialog()              '印刷プレビュー実行
                        mFrmRptPrint.Dispose()
                    End If
                Else
                    ' With no records the message line is cleared instead.
                    With gobjCommDB
                        Me.CntFP.mcntFPstrMsg = ""
                    End With
                    Me.CntFP.cntsubFP_Disp(5)
                End If
            End If
        ElseIf e = FＣＳＶ Then
            '８が指定された時
            If mblnERR_On = True Then
                If gobjCommDB.FncGET_MSG(17, 17) = True Then
                    'Ｆ8時入力エラーがあります。
                    Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)
            Else
                If rbn1_1.Checked = True Then
                    gintRbnFlag = 1
                ElseIf rbn2_1.Checked = True Then
                    gintRbnFlag = 2
                ElseIf rbn3_1.Checked = True Then
                    gintRbnFlag = 3
                ElseIf rbn4_1.Checked = True Then
                    gintRbnFlag = 4
                End If

                Call subSearch_Syori()                          'データ検索処理
                If mdecRec_Cnt > 0 Then                         'すでにデータが存在している
                    ' CSV output is written only when the search found at least one record;
                    ' otherwise the message line is emptied.
                    Call subＣＳＶ書出処理()
                Else
                    Me.CntFP.mcntFPstrMsg = ""
                    Me.CntFP.cntsubFP_Disp(5)
                End If
            End If
        ElseIf e = F担当 Then
            ' Tag 0 is the header staff item, which subHome_Key_Down treats specially: the pick
            ' goes to the header panel, not to an input box.
            Call subHome_Key_Down(0)                        '担当者変更
        ElseIf e = F設定 Then
            ' The settings screen is modal, so this handler returns only after it closes.
            Dim frm設定 As New FrmMT0902_設定
            Call frm設定.ShowDialog()                       '設定画面
        End If

		e = 0
	End Sub

#End Region

#Region "              ホームキー処理"
	''' <summary>
	''' Reads the Home-key kind of item intTag: 99 means a date item that gets a calendar, any other
	''' value is a master number passed to gFrmMs_Get as mintInMaster. Results reach the screen
	''' through mstrCd, mstrNm and mintHomeFlag, which are reset first so a cancelled or unmatched
	''' pick leaves them empty.
	''' </summary>
	Private Sub subHome_Key_Down(ByVal intTag As Integer)
		Dim intHome As Integer

		intHome = gudt項目Data(intTag).mintHome			'ホームキー判定

		mstrCd = ""										'内部変数初期化
		mstrNm = ""
		mintHomeFlag = 0

		Dim intChk As Integer
		intChk = 0
		' Both calendars are hidden first, so at most one of them is visible after this call.
		mclMCalenderFrom.Visible = False
		mclMCalenderTo.Visible = False

		If intHome = 99 Then

			' The calendar is chosen by mintTag, the item that currently has focus, not by intTag;
			' with kind 99 and a tag in neither list, nothing opens.
			If mintTag = C_日付_From Or mintTag = C_年月_From Or mintTag = C_伝票日付_From Or mintTag = C_入荷日付_From Or mintTag = C_発注日付_From Then						'カレンダー表示のＴＡＧ
				mclMCalenderFrom.Visible = True
				mclMCalenderFrom.Enabled = True
				Exit Sub
			ElseIf mintTag = C_日付_To Or mintTag = C_年月_To Or mintTag = C_伝票日付_To Or mintTag = C_入荷日付_To Or mintTag = C_発注日付_To Then
				mclMCalenderTo.Visible = True
				mclMCalenderTo.Enabled = True
				Exit Sub
			End If
		Else
            With gFrmMs_Get                                   'マスター選択参照

                ' Masters 4, 10, 18, 20 and 28 are narrowed by store, and the picker opens only
                ' when the store item is in use. With a To box, From and To must hold the same
                ' store: 3 and 3 give condition 1 of 3 to 3, while 3 and 5 leave intChk at 0 and
                ' no dialog opens.
                If intHome = 4 Or intHome = 10 Or intHome = 18 Or intHome = 20 Or intHome = 28 Then
                    If gudt項目Data(C_店舗).mintFlag = 1 Then
                        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                            If txt店舗From.Text = txt店舗To.Text Then
                                .mlngInCond1_From = CLng(txt店舗From.Text)
                                .mlngInCond1_To = CLng(txt店舗To.Text)
                                intChk = 1
                            End If
                        Else
                            ' Without a To box the single store value serves as both bounds.
                            .mlngInCond1_From = CLng(txt店舗From.Text)
                            .mlngInCond1_To = CLng(txt店舗From.Text)
                            intChk = 1
                        End If
                    End If
                Else
                    ' Every other master opens with condition 1 cleared, so intChk is always 1 on
                    ' this path.
                    .mblnInCond1_Flag = False
                    .mstrInCond1_Name = ""
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 0
                    intChk = 1
                End If

                If intChk = 1 Then
                    ' Condition 2 is cleared on every opening.
                    .mblnInCond2_Flag = False
                    .mstrInCond2_Name = ""
                    .mlngInCond2_From = 0
                    .mlngInCond2_To = 0

                    .mintInMaster = intHome
                    .mintInKaisya = gintIni会社
                    ' Set before the dialog takes focus, so a LostFocus handler that runs while it
                    ' is set skips its checks instead of validating a half-entered value.
                    mblnChk_Cancel = True

                    If .mblnInCond1_Flag Then
                        ' The picker is 500 high with condition 1 in use, and 525 when condition 2
                        ' is also in use.
                        .Height = 500
                        If .mblnInCond2_Flag Then
                            .Height = 525
                        End If
                    End If

                    Call .ShowDialog()

                    ' On OK, mintHomeFlag tells the LostFocus handler of the box being left to
                    ' copy mstrCd and mstrNm in; that handler runs when SelectNextControl below
                    ' moves focus on.
                    If .mblnOutFlag Then							'mblnOutFlag＝1（OK）の場合
                        If intTag <> 0 Then mintHomeFlag = 1                  '見出しの担当者（タグ０）は入力ボックスへ写さない


                        ' Each format here is digit placeholders ending in 0, so no leading zeros
                        ' are added: 7 becomes "7" and 0 becomes "0". A master not listed leaves
                        ' mstrCd and mstrNm empty while mintHomeFlag is already 1, and focus stays
                        ' put.
                        Select Case .mintInMaster

                            Case 3
                                mstrCd = Format(.mlngOutCD, "####0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 4
                                mstrCd = Format(.mlngOutCD, "###0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 5
                                mstrCd = Format(.mlngOutCD, "###0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 6
                                mstrCd = Format(.mlngOutCD, "###0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 7
                                mstrCd = Format(.mlngOutCD, "###0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 8
                                mstrCd = Format(.mlngOutCD, "#####0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 9
                                mstrCd = Format(.mlngOutCD, "########0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 10
                                mstrCd = Format(.mlngOutCD, "############0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 14
                                mstrCd = Format(.mlngOutCD, "####0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 22
                                mstrCd = Format(.mlngOutCD, "############0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 23
                                mstrCd = Format(.mlngOutCD, "###0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 18
                                mstrCd = Format(.mlngOutCD, "##0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 20
                                mstrCd = Format(.mlngOutCD, "##0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                            Case 28
                                mstrCd = Format(.mlngOutCD, "##0")
                                mstrNm = gFrmMs_Get.mstrOutNM
                                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                        End Select

                        ' For the header staff item the code goes into panel slot 8 and is checked
                        ' by subTANTO_Get; the keys are then refreshed and focus is set on
                        ' txt日付From.
                        If intTag = 0 Then
                            Me.CntHP.mcntHP_NAME(8) = Format(.mlngOutCD, "####0")
                            Call subTANTO_Get(True)                                         '担当者の存在チェック

                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            Call subFkey_Function()
                            Me.txt日付From.Focus()                      'フォーカス移動
                        End If
                    Else
                        ' A cancelled staff pick still refreshes the keys; a cancelled pick on any
                        ' other item changes nothing, since mintHomeFlag stays 0.
                        If intTag = 0 Then
                            Call subFkey_Function()
                            Exit Sub
                        End If
                    End If

                End If

            End With

		End If


	End Sub

	''' <summary>
	''' Writes the picked date into the From box that matches mintTag, then hides and disables the
	''' calendar. For the year-month item only the first seven characters of the date's text are
	''' kept, which is the year and month when the date renders as yyyy/MM/dd.
	''' </summary>
	Private Sub mclMCalenderFrom_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mclMCalenderFrom.DateSelected

		Select Case mintTag
			Case C_日付_From
				txt日付From.Text = mclMCalenderFrom.SelectionEnd
			Case C_年月_From
				txt年月From.Text = Mid(CStr(mclMCalenderFrom.SelectionEnd), 1, 7)
			Case C_伝票日付_From
				txt伝票日付From.Text = mclMCalenderFrom.SelectionEnd
			Case C_入荷日付_From
				txt入荷日付From.Text = mclMCalenderFrom.SelectionEnd
			Case C_発注日付_From
				txt発注日付From.Text = mclMCalenderFrom.SelectionEnd
		End Select

		mclMCalenderFrom.Visible = False
		mclMCalenderFrom.Enabled = False
	End Sub

	''' <summary>
	''' Mirror of the From handler for the To boxes, with the same seven-character cut for
	''' year-month.
	''' </summary>
	Private Sub mclMCalenderTo_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mclMCalenderTo.DateSelected

		Select Case mintTag
			Case C_日付_To
				txt日付To.Text = mclMCalenderTo.SelectionEnd
			Case C_年月_To
				txt年月To.Text = Mid(CStr(mclMCalenderTo.SelectionEnd), 1, 7)
			Case C_伝票日付_To
				txt伝票日付To.Text = mclMCalenderTo.SelectionEnd
			Case C_入荷日付_To
				txt入荷日付To.Text = mclMCalenderTo.SelectionEnd
			Case C_発注日付_To
				txt発注日付To.Text = mclMCalenderTo.SelectionEnd
		End Select

		mclMCalenderTo.Visible = False
		mclMCalenderTo.Enabled = False
	End Sub

#End Region

#Region "名称取得"
	''' <summary>
	''' Adds an Integer CD key column and an NM column, sets the company and fills gdtbTenpo.
	''' Columns are added unconditionally, so each of these routines must run once per table; a
	''' second run would try to add a column name that already exists.
	''' </summary>
	Private Sub subGetTenpoNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn

		KeyCols(0) = gdtbTenpo.Columns.Add("CD", GetType(Integer))
		gdtbTenpo.PrimaryKey = KeyCols

		gdtbTenpo.Columns.Add("NM", GetType(String))

		With gobjTenpo
			.mintKAISYA = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbTenpo)                 '辞書内容取得
		End With

	End Sub
	''' <summary>
	''' Same build for gdtbDbnri: Integer CD key, NM, filled for the configured company.
	''' </summary>
	Private Sub subGetDbnriNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn
		KeyCols(0) = gdtbDbnri.Columns.Add("CD", GetType(Integer))
		gdtbDbnri.PrimaryKey = KeyCols

		gdtbDbnri.Columns.Add("NM", GetType(String))
		With gobjDbnri
			.mintKAISYA = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbDbnri)                 '辞書内容取得
		End With


	End Sub
	''' <summary>
	''' Same build for gdtbBunri.
	''' </summary>
	Private Sub subGetBunriNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn
		KeyCols(0) = gdtbBunri.Columns.Add("CD", GetType(Integer))
		gdtbBunri.PrimaryKey = KeyCols

		gdtbBunri.Columns.Add("NM", GetType(String))
		With gobjBunri
			.mintKAISYA = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbBunri)                 '辞書内容取得
		End With


	End Sub
	''' <summary>
	''' Same build for gdtbBumon.
	''' </summary>
	Private Sub subGetBumonNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn
		KeyCols(0) = gdtbBumon.Columns.Add("CD", GetType(Integer))
		gdtbBumon.PrimaryKey = KeyCols

		gdtbBumon.Columns.Add("NM", GetType(String))
		With gobjBumon
			.mintKaisya = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbBumon)                 '辞書内容取得
		End With

	End Sub
	''' <summary>
	''' Same build for gdtbSiire.
	''' </summary>
	Private Sub subGetSiireNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn
		KeyCols(0) = gdtbSiire.Columns.Add("CD", GetType(Integer))
		gdtbSiire.PrimaryKey = KeyCols

		gdtbSiire.Columns.Add("NM", GetType(String))
		With gobjSiire
			.mintKAISYA = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbSiire)                 '辞書内容取得
		End With

	End Sub
	''' <summary>
	''' Same build for gdtbMaker.
	''' </summary>
	Private Sub subGetMakerNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn
		KeyCols(0) = gdtbMaker.Columns.Add("CD", GetType(Integer))
		gdtbMaker.PrimaryKey = KeyCols

		gdtbMaker.Columns.Add("NM", GetType(String))
		With gobjMaker
			.mintKaisya = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbMaker)                 '辞書内容取得
		End With

	End Sub

	''' <summary>
	''' Same build for gdtbClass, the table fncClass_Nm_Get searches.
	''' </summary>
	Private Sub subGetClassNM()
		Dim strMsg As String = ""
		Dim KeyCols(0) As DataColumn
		KeyCols(0) = gdtbClass.Columns.Add("CD", GetType(Integer))
		gdtbClass.PrimaryKey = KeyCols

		gdtbClass.Columns.Add("NM", GetType(String))
		With gobjClass
			.mintKaisya = gintIni会社                                   '会社コード
			Call .fncSQL_DataTable_Index_Get(gdtbClass)                 '辞書内容取得
		End With
	End Sub

    ''' <summary>
    ''' The staff table's CD key is Long, unlike the Integer keys of the other single-key tables.
    ''' </summary>
    Private Sub subGetTantoNM()
        Dim strMsg As String = ""
        Dim KeyCols(0) As DataColumn
        KeyCols(0) = gdtbTanto.Columns.Add("CD", GetType(Long))
        gdtbTanto.PrimaryKey = KeyCols

        gdtbTanto.Columns.Add("NM", GetType(String))
        With gobjTanto
            .mintKAISYA = gintIni会社 '会社コード
            Call .fncSQL_DataTable_Index_Get(gdtbTanto) '辞書内容取得
        End With
    End Sub

	''' <summary>
	''' Two-column key of store and code, so a lookup must pass both values, store first.
	''' </summary>
	Private Sub subGetRegmfNM()
		Dim strMsg As String = ""
		Dim KeyCols(1) As DataColumn
		KeyCols(0) = gdtbRegmf.Columns.Add("TENPO", GetType(Integer))
		KeyCols(1) = gdtbRegmf.Columns.Add("CD", GetType(Integer))
		gdtbRegmf.PrimaryKey = KeyCols

		gdtbRegmf.Columns.Add("NM", GetType(String))
		With gobjRegmf
			.mintKaisya = gintIni会社
			Call .fncSQL_DataTable_Index_Get(gdtbRegmf)
		End With
	End Sub

	''' <summary>
	''' Key of MAIN (Integer) and SUB (Long), in that order.
	''' </summary>
	Private Sub subGetSnameNM()
		Dim strMsg As String = ""
		Dim KeyCols(1) As DataColumn
		KeyCols(0) = gdtbSname.Columns.Add("MAIN", GetType(Integer))
		KeyCols(1) = gdtbSname.Columns.Add("SUB", GetType(Long))
		gdtbSname.PrimaryKey = KeyCols

		gdtbSname.Columns.Add("NM", GetType(String))
		With gobjSname
			.mintKaisya = gintIni会社
			Call .fncSQL_DataTable_Index_Get(gdtbSname)
		End With
	End Sub

	''' <summary>
	''' Store and code key, as for gdtbRegmf.
	''' </summary>
	Private Sub subGetToknmNM()
		Dim strMsg As String = ""
		Dim KeyCols(1) As DataColumn
		KeyCols(0) = gdtbToknm.Columns.Add("TENPO", GetType(Integer))
		KeyCols(1) = gdtbToknm.Columns.Add("CD", GetType(Integer))
		gdtbToknm.PrimaryKey = KeyCols

		gdtbToknm.Columns.Add("NM", GetType(String))
		With gobjToknm
			.mintKaisya = gintIni会社
			Call .fncSQL_DataTable_Index_Get(gdtbToknm)
		End With
	End Sub

	''' <summary>
	''' Store and code key, as for gdtbRegmf.
	''' </summary>
	Private Sub subGetBainmNM()
		Dim strMsg As String = ""
		Dim KeyCols(1) As DataColumn
		KeyCols(0) = gdtbBainm.Columns.Add("TENPO", GetType(Integer))
		KeyCols(1) = gdtbBainm.Columns.Add("CD", GetType(Integer))
		gdtbBainm.PrimaryKey = KeyCols

		gdtbBainm.Columns.Add("NM", GetType(String))
		With gobjBainm
			.mintKaisya = gintIni会社
			Call .fncSQL_DataTable_Index_Get(gdtbBainm)
		End With
	End Sub

	''' <summary>
	''' Store and code key, as for gdtbRegmf.
	''' </summary>
	Private Sub subGetMixmtNM()
		Dim strMsg As String = ""
		Dim KeyCols(1) As DataColumn
		KeyCols(0) = gdtbMixmt.Columns.Add("TENPO", GetType(Integer))
		KeyCols(1) = gdtbMixmt.Columns.Add("CD", GetType(Integer))
        gdtbMixmt.PrimaryKey = KeyCols

		gdtbMixmt.Columns.Add("NM", GetType(String))
		With gobjMixmt
			.mintKAISYA = gintIni会社
			Call .fncSQL_DataTable_Index_Get(gdtbMixmt)
		End With
	End Sub

	''' <summary>
	''' Looks intCd up by primary key in gdtbClass; a code with no row, such as 12 when no row 12
	''' was loaded, gives "" rather than Nothing.
	''' </summary>
	Private Function fncClass_Nm_Get(ByVal intCd As Integer) As String
		Dim drsearch As DataRow
		Dim cdreArray(0) As Object

		cdreArray(0) = intCd

		drsearch = gdtbClass.Rows.Find(cdreArray)
		If drsearch Is Nothing Then
			fncClass_Nm_Get = ""
		Else
			fncClass_Nm_Get = drsearch("NM").ToString
		End If

	End Function
#End Region

    ''' <summary>
    ''' Validates the class lower bound when focus leaves the box. The error flag is cleared first
    ''' and set again only by this run's checks.
    ''' </summary>
    Private Sub txtクラスFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラスFrom.LostFocus
        Dim intClass As Integer                                 'クラス設定
        Dim cdreArray(0) As Object

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl                          '現在のオブジェクト名を取得

        ' A Home-key pick is copied in without further checks, and the flag is consumed so the
        ' next exit validates normally.
        If mintHomeFlag = 1 Then                                'ホームキー処理の場合
            txtクラスFrom.Text = mstrCd
            lblクラスNmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txtクラスFrom.NnsErrValue = True Then
        Else
            ' CStr(Nothing) is "", so an emptied box is refilled with the item's initial From
            ' value, focus is pulled back and an error is recorded.
            If txtクラスFrom.Text = CStr(Nothing) Then
                txtクラスFrom.Text = gudt項目Data(C_クラス).mlngInitFrom                                   'クラス設定
                txtクラスFrom.Focus()
                    mblnERR_On = True
            Else
                ' Only the first four characters are used as the code: "12" looks up 12 and
                ' "12345" looks up 1234.
                intClass = CInt(Mid(txtクラスFrom.Text, 1, 4))
                lblクラスNmFrom.Text = fncClass_Nm_Get(intClass)

                ' "0" is the open lower bound, so its label is blanked even if a row 0 exists.
                If txtクラスFrom.Text = "0" Then
                    lblクラスNmFrom.Text = ""
                End If

            End If

        End If

        ' mblnChk_Cancel stays set only after an error here, so the LostFocus that follows the
        ' Focus call above skips its checks while the user is held on this box.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtクラスFrom.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Validates the class upper bound and then the From-To order, with the same flag handling as
    ''' the From box.
    ''' </summary>
    Private Sub txtクラスTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラスTo.LostFocus
        Dim intClass As Integer                                 'クラス設定

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl                          '現在のオブジェクト名を取得

        If mintHomeFlag = 1 Then                                'ホームキー処理の場合
            txtクラスTo.Text = mstrCd
            lblクラスNmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel Or txtクラスTo.NnsErrValue = True Then
            ' A skipped check also skips the range test and goes straight to the flag reset.
            GoTo NO_CHECK
        Else
            If txtクラスTo.Text = CStr(Nothing) Then
                ' An emptied box is refilled with the item's initial To value and focus is pulled
                ' back.
                txtクラスTo.Text = gudt項目Data(C_クラス).mlngInitTo
                txtクラスTo.Focus()
                    mblnERR_On = True
            Else
                intClass = CInt(Mid$(txtクラスTo.Text, 1, 4))
                lblクラスNmTo.Text = fncClass_Nm_Get(intClass)

                ' "9999" is the open upper bound, so its label is blanked.
                If txtクラスTo.Text = "9999" Then
                    lblクラスNmTo.Text = ""
                End If

            End If

        End If

        ' This check runs on every exit from the To box that was checked or set by a dialog pick.
        ' A skipped check goes past it. Equal bounds pass.
        If CLng(txtクラスFrom.Text) > CLng(txtクラスTo.Text) Then
            ' Example: From "20" and To "10" compare as 20 > 10, so message 16 is shown and focus
            ' returns to To with an error; 10 and 20 clear the message instead.
            If gobjCommDB.FncGET_MSG(16, 16) = True Then
                Me.CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            Me.CntFP.cntsubFP_Disp(5)

            txtクラスTo.Focus()
                mblnERR_On = True
        Else
            Me.CntFP.mcntFPstrMsg = ""
            Me.CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        ' Same rule as the From box: the flag stays set only after an error or a value the box
        ' itself rejects.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtクラスTo.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' With the class item marked copyable, Enter or Home copies From into To before focus leaves:
    ''' From "15" sets To to "15" as well. An empty From and the open bound "0" are not copied, so
    ''' To keeps its own value.
    ''' </summary>
    Private Sub txtクラスFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtクラスFrom.KeyDown

        '************************************************************************
        '   内容  :   コピー処理                                                *
        '   機能  :   Ｆrom からＴｏにコピーを行う                             *
        '             それぞれがコピー可能ならコピーする                       *
        '************************************************************************

        If gudt項目Data(C_クラス).mintCopyFlag = 1 Then                                '項目がコピー可能ならば
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then                 'リターンキーならば
                If txtクラスFrom.Text = CStr(Nothing) Then
                        'フロムの値が入力されていないならば
                ElseIf txtクラスFrom.Text = "0" Then
                        '０が指定されているならば
                Else
                    txtクラスTo.Text = txtクラスFrom.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-click runs the same tag handling for both class boxes.
    ''' </summary>
    Private Sub txtクラスFrom_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラスFrom.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txtクラスTo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtクラスTo.DoubleClick
        Call subタグ処理()
    End Sub

End Class
