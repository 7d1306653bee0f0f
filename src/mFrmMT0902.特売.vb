' Manages the 特売 From/To range (text boxes, name labels and code combo boxes) and resets every
' range on the screen. The LostFocus handlers put configured defaults into empty boxes and check
' that From is not above To. They share state through mblnERR_On and mblnChk_Cancel: after an
' error or invalid value, the next LostFocus skips its checks and then recomputes the flag. The
' combo handlers widen each combo while its list is open and shrink it back when closed. A chosen
' row of gdtbToknm is copied into the text box and name label. sub画面初期化 fills every From/To pair
' from gudt項目Data or the start date and time, clears the name labels, enables the function keys
' and sets the first focus by store.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient
Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"

    '+----------------------------------------------------------------------
    '| 機能：テキストボックスがフォーカスを失ったときに発生するイベント
    '|       txt特売From_LostFocus()
    '|       txt特売To_LostFocus()
    '|
    '| 戻り値  ：----
    '| 機能説明：
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub txt特売From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特売From.LostFocus
        ' Reset first so that only this call's outcome decides whether the next LostFocus is
        ' skipped.
        mblnERR_On = False              'エラーフラグ初期化
        ' The control that now has focus is kept in the form-level mconCONTROL.
        mconCONTROL = Me.ActiveControl  'カーソル位置を退避

        '未入力の場合は、初期値を設定
        If mblnChk_Cancel = True Or txt特売From.NnsErrValue = True Then
        Else
            ' An empty box gets the configured From default. Focus goes back to this box, and the
            ' error flag makes the LostFocus that this focus move triggers skip validation.
            If txt特売From.Text = vbNullString Then     '文字列長が0かを調べる
                txt特売From.Text = gudt項目Data(C_特売).mlngInitFrom
                txt特売From.Focus()
                mblnERR_On = True
            End If
        End If

        ' The cancel flag is rebuilt on every exit. It stays True only if this call raised an
        ' error or the box reports an invalid value, so exactly one following LostFocus is
        ' suppressed.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt特売From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：テキストボックスがフォーカスを失ったときに発生するイベント
    '|       txt特売From_LostFocus()
    '|       txt特売To_LostFocus()
    '|
    '| 戻り値  ：----
    '| 機能説明：
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub txt特売To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特売To.LostFocus
        ' Used only to fetch the range-reversal message text.
        Dim clsDB As clsCommDB.mclsCommDB

        mblnERR_On = False              'エラーフラグ初期化
        mconCONTROL = Me.ActiveControl  'カーソル位置を退避

        ' Same skip rule as the From handler: no defaulting or range check while a previous
        ' handler's cancel is pending or this box holds an invalid value.
        If mblnChk_Cancel = True Or txt特売To.NnsErrValue = True Then
        Else
            '未入力の場合は、初期値を設定
            If txt特売To.Text = vbNullString Then     '文字列長が0かを調べる
                ' An empty To box gets the configured To default before the range comparison
                ' below, so the comparison never sees an empty To.
                txt特売To.Text = gudt項目Data(C_特売).mlngInitTo
                txt特売To.Focus()
                mblnERR_On = True
            End If

            'FromとToの入力データをチェックして入力範囲が逆転していないこと
            If CLng(txt特売From.Text) > CLng(txt特売To.Text) Then   'FromがToより大きい場合
                ' The comparison is numeric after CLng. For example, From "12" and To "9" is
                ' reversed, although a string comparison would not treat it so. Message 16/16 is
                ' shown in message area 5, focus returns to To and the error flag is set.
                clsDB = gobjCommDB
                ' mcntFPstrMsg is replaced only when the lookup succeeds; otherwise area 5 shows
                ' whatever text it already held.
                If clsDB.FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = clsDB.mstrMsg_1
                CntFP.cntsubFP_Disp(5)
                txt特売To.Focus()
                mblnERR_On = True
                clsDB = Nothing
            Else
                ' A valid range clears message area 5, which also removes a reversal message left
                ' by an earlier attempt.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt特売To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：テキストボックスでキーを押した時に発生するイベント
    '|       txt特売From_KeyDown()
    '|
    '| 戻り値  ：----
    '| 機能説明：EnterキーでFromの値をToへコピー
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub txt特売From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt特売From.KeyDown
        ' The Enter-key copy works only when the item's copy flag is 1. An empty From or "0" is
        ' not copied, so To keeps its current value in those cases.
        If gudt項目Data(C_特売).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Return Then
                If txt特売From.Text = vbNullString Then Exit Sub
                If txt特売From.Text = "0" Then Exit Sub
                txt特売To.Text = txt特売From.Text
            End If
        End If
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：テキストボックスでダブルクリックが発生するイベント
    '|       txt特売From_DoubleClick()
    '|       txt特売To_DoubleClick()
    '|
    '| 戻り値  ：----
    '| 機能説明：----
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub txt特売From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特売From.DoubleClick
        'タグ処理
        subタグ処理()
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：テキストボックスでダブルクリックが発生するイベント
    '|       txt特売From_DoubleClick()
    '|       txt特売To_DoubleClick()
    '|
    '| 戻り値  ：----
    '| 機能説明：----
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub txt特売To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特売To.DoubleClick
        'タグ処理
        subタグ処理()
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：ラベルをクリックしたときに発生するイベント
    '|       lbl特売_MouseClick()
    '|
    '| 戻り値  ：----
    '| 機能説明：
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub lbl特売_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl特売.MouseClick
        'タグ変更処理
        If gudt項目Data(C_特売).mintToTxtFlag <> 1 Then
            ' Tag processing on a label click runs only when the item's mintToTxtFlag is not 1.
            subタグ処理()
        End If
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：コンボボックスのドロップダウンが開くときに発生するイベント
    '|       cbo特売From_DropDown()
    '|       cbo特売To_DropDown()
    '|
    '| 戻り値  ：----
    '| 機能説明：
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub cbo特売From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo特売From.DropDown
        'コンボの位置をずらす
        cbo特売From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_特売).mintPosY + _
                        C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        ' While its list is open, the combo moves to C_ComboBoxX_From at the item's row (mintPosY
        ' + C_CalendarY_Space), takes the full width, and shows up to 10 entries before scrolling.
        cbo特売From.MaxDropDownItems = 10
    End Sub
    ''' <summary>
    ''' Same widening as the From combo, anchored at C_ComboBoxX_To.
    ''' </summary>
    Private Sub cbo特売To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo特売To.DropDown
        'コンボの位置をずらす
        cbo特売To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_特売).mintPosY + _
                        C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo特売To.MaxDropDownItems = 10
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：コンボボックスを閉じると発生するイベント
    '|       cbo特売From_DropDownClosed()
    '|       cbo特売To_DropDownClosed()
    '|
    '| 戻り値  ：----
    '| 機能説明：
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub cbo特売From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo特売From.DropDownClosed
        ' On close, the combo returns to its _Min position and width on the same row and is
        ' repainted. Focus then moves to txt特売To.
        cbo特売From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_特売).mintPosY + _
                        C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo特売From.Refresh()
        txt特売To.Focus()
    End Sub
    Private Sub cbo特売To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo特売To.DropDownClosed
        ' Shrinks the To combo back the same way. Focus also lands on txt特売To, which is the same
        ' target as the From combo.
        cbo特売To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_特売).mintPosY + _
                        C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo特売To.Refresh()
        txt特売To.Focus()
    End Sub

    '+----------------------------------------------------------------------
    '| 機能：コンボボックスでアイテムが選択されるたびに発生
    '|       cbo特売From_SelectionChangeCommitted()
    '|       cbo特売To_SelectionChangeCommitted()
    '|
    '| 戻り値  ：----
    '| 機能説明：
    '| 備考    ：
    '+----------------------------------------------------------------------
    Private Sub cbo特売From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo特売From.SelectionChangeCommitted
        ' SelectedIndex is used directly as a row index into gdtbToknm, so the combo items must be
        ' in the same order as the table rows. CD passes through CInt and "##0", so "007" is shown
        ' as "7". NM is copied into the name label.
        Dim drwSyohan As DataRow
        drwSyohan = gdtbToknm.Rows(cbo特売From.SelectedIndex)
        txt特売From.Text = Format(CInt(drwSyohan.Item("CD")), "##0")
        lbl特売NmFrom.Text = drwSyohan.Item("NM")
        txt特売From.Focus()
    End Sub
    ''' <summary>
    ''' Mirror of the From selection handler, filling the To box and the To name label from the same
    ''' table.
    ''' </summary>
    Private Sub cbo特売To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo特売To.SelectionChangeCommitted
        Dim drwSyohan As DataRow
        drwSyohan = gdtbToknm.Rows(cbo特売To.SelectedIndex)
        txt特売To.Text = Format(CInt(drwSyohan.Item("CD")), "##0")
        lbl特売NmTo.Text = drwSyohan.Item("NM")
        txt特売To.Focus()
    End Sub

#End Region

#Region "メソッド"
    '+----------------------------------------------------------------------
    '| 概要     ：画面の初期化
    '|
    '| 戻り値   ：----
    '| 機能説明 ：
    '| 備考     ：
    '+----------------------------------------------------------------------
    Private Sub sub画面初期化()
        'データプロパティからデータを取得し初期値をセット
        txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
        ' The hours and minutes of the start time (hhmmss) are shown. For example, 143059
        ' becomes 1430 and is shown as "14:30".
        txt時間From.Text = Format(gintSTART_Time \ 100, "00:00")

        ' 99999 means all stores. In that case the store range takes the configured defaults;
        ' otherwise the single store is used for From (and To below) and its name is looked up.
        If gintIni処理店舗 = 99999 Then
            txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
        Else
            txt店舗From.Text = gintIni処理店舗
            lbl店舗NmFrom.Text = fncTenpo_Nm_Get(txt店舗From.Text)
        End If

        ' Every other From box takes its item's configured initial value from gudt項目Data, indexed
        ' by the item constant.
        txt大分類From.Text = gudt項目Data(C_大分).mlngInitFrom
        txt分類From.Text = gudt項目Data(C_分類).mlngInitFrom
        txt部門From.Text = gudt項目Data(C_部門).mlngInitFrom
        txt仕入From.Text = gudt項目Data(C_仕入).mlngInitFrom
        txtメーカーFrom.Text = gudt項目Data(C_メーカー).mlngInitFrom
        txtクラスFrom.Text = gudt項目Data(C_クラス).mlngInitFrom
        txt商品From.Text = gudt項目Data(C_商品).mlngInitFrom
        txt担当From.Text = gudt項目Data(C_担当).mlngInitFrom
        txt顧客From.Text = gudt項目Data(C_顧客).mlngInitFrom
        txt客層From.Text = gudt項目Data(C_客層).mlngInitFrom
        txt酒級From.Text = gudt項目Data(C_酒級).mlngInitFrom
        txtレジ番号From.Text = gudt項目Data(C_レジ番号).mlngInitFrom
        txt棚番号From.Text = gudt項目Data(C_棚番号).mlngInitFrom
        txt端末番号From.Text = gudt項目Data(C_端末番号).mlngInitFrom
        txt区分From.Text = gudt項目Data(C_区分).mlngInitFrom
        txt振替区分From.Text = gudt項目Data(C_振替区分).mlngInitFrom
        txt伝票番号From.Text = gudt項目Data(C_伝票番号).mlngInitFrom
        txt特売From.Text = gudt項目Data(C_特売).mlngInitFrom
        txt委託From.Text = gudt項目Data(C_委託).mlngInitFrom
        txt移動先店舗From.Text = gudt項目Data(C_移動先店舗).mlngInitFrom
        ' The month range uses the first six digits of the yyyymmdd start date, formatted as
        ' 0000/00. The three date ranges below show the full start date as 0000/00/00.
        txt年月From.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
        txt伝票日付From.Text = Format(gintSTART_Date, "0000/00/00")
        txt入荷日付From.Text = Format(gintSTART_Date, "0000/00/00")
        txt発注日付From.Text = Format(gintSTART_Date, "0000/00/00")
        txtダミー1From.Text = gudt項目Data(C_ダミー1).mlngInitFrom
        txtダミー2From.Text = gudt項目Data(C_ダミー2).mlngInitFrom
        txtダミー3From.Text = gudt項目Data(C_ダミー3).mlngInitFrom

        ' The To side mirrors the From side, so each range starts either as the configured default
        ' span or as a single date, time or store.
        txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
        txt時間To.Text = Format(gintSTART_Time \ 100, "00:00")
        If gintIni処理店舗 = 99999 Then
            txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
        Else
            txt店舗To.Text = gintIni処理店舗
        End If
        txt大分類To.Text = gudt項目Data(C_大分).mlngInitTo
        txt分類To.Text = gudt項目Data(C_分類).mlngInitTo
        txt部門To.Text = gudt項目Data(C_部門).mlngInitTo
        txt仕入To.Text = gudt項目Data(C_仕入).mlngInitTo
        txtメーカーTo.Text = gudt項目Data(C_メーカー).mlngInitTo
        txtクラスTo.Text = gudt項目Data(C_クラス).mlngInitTo
        txt商品To.Text = gudt項目Data(C_商品).mlngInitTo
        txt担当To.Text = gudt項目Data(C_担当).mlngInitTo
        txt顧客To.Text = gudt項目Data(C_顧客).mlngInitTo
        txt客層To.Text = gudt項目Data(C_客層).mlngInitTo
        txt酒級To.Text = gudt項目Data(C_酒級).mlngInitTo
        txtレジ番号To.Text = gudt項目Data(C_レジ番号).mlngInitTo
        txt棚番号To.Text = gudt項目Data(C_棚番号).mlngInitTo
        txt端末番号To.Text = gudt項目Data(C_端末番号).mlngInitTo
        txt区分To.Text = gudt項目Data(C_区分).mlngInitTo
        txt振替区分To.Text = gudt項目Data(C_振替区分).mlngInitTo
        txt伝票番号To.Text = gudt項目Data(C_伝票番号).mlngInitTo
        txt特売To.Text = gudt項目Data(C_特売).mlngInitTo
        txt委託To.Text = gudt項目Data(C_委託).mlngInitTo
        txt移動先店舗To.Text = gudt項目Data(C_移動先店舗).mlngInitTo
        txt年月To.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
        txt伝票日付To.Text = Format(gintSTART_Date, "0000/00/00")
        txt入荷日付To.Text = Format(gintSTART_Date, "0000/00/00")
        txt発注日付To.Text = Format(gintSTART_Date, "0000/00/00")
        txtダミー1To.Text = gudt項目Data(C_ダミー1).mlngInitTo
        txtダミー2To.Text = gudt項目Data(C_ダミー2).mlngInitTo
        txtダミー3To.Text = gudt項目Data(C_ダミー3).mlngInitTo

        ' All name labels are cleared, including the store name filled earlier in this routine.
        lbl日付NmFrom.Text = "" : lbl日付NmTo.Text = ""
        lbl時間NmFrom.Text = "" : lbl時間NmTo.Text = ""
        lbl店舗NmFrom.Text = "" : lbl店舗NmTo.Text = ""
        lbl大分類NmFrom.Text = "" : lbl大分類NmTo.Text = ""
        lbl分類NmFrom.Text = "" : lbl分類NmTo.Text = ""
        lbl部門NmFrom.Text = "" : lbl部門NmTo.Text = ""
        lbl仕入NmFrom.Text = "" : lbl仕入NmTo.Text = ""
        lblメーカーNmFrom.Text = "" : lblメーカーNmTo.Text = ""
        lblクラスNmFrom.Text = "" : lblクラスNmTo.Text = ""
        lbl商品NmFrom.Text = "" : lbl商品NmTo.Text = ""
        lbl担当NmFrom.Text = "" : lbl担当NmTo.Text = ""
        lbl顧客NmFrom.Text = "" : lbl顧客NmTo.Text = ""
        lbl客層NmFrom.Text = "" : lbl客層NmTo.Text = ""
        lbl酒級NmFrom.Text = "" : lbl酒級NmTo.Text = ""
        lblレジ番号NmFrom.Text = "" : lblレジ番号NmTo.Text = ""
        lbl棚番号NmFrom.Text = "" : lbl棚番号NmTo.Text = ""
        lbl端末番号NmFrom.Text = "" : lbl端末番号NmTo.Text = ""
        lbl区分NmFrom.Text = "" : lbl区分NmTo.Text = ""
        lbl振替区分NmFrom.Text = "" : lbl振替区分NmTo.Text = ""
        lbl伝票番号NmFrom.Text = "" : lbl伝票番号NmTo.Text = ""
        lbl特売NmFrom.Text = "" : lbl特売NmTo.Text = ""
        lbl委託NmFrom.Text = "" : lbl委託NmTo.Text = ""
        lbl移動先店舗NmFrom.Text = "" : lbl移動先店舗NmTo.Text = ""
        lbl年月NmFrom.Text = "" : lbl年月NmTo.Text = ""
        lbl伝票日付NmFrom.Text = "" : lbl伝票日付NmTo.Text = ""
        lbl入荷日付NmFrom.Text = "" : lbl入荷日付NmTo.Text = ""
        lbl発注日付NmFrom.Text = "" : lbl発注日付NmTo.Text = ""
        lblダミー1NmFrom.Text = "" : lblダミー1NmTo.Text = ""
        lblダミー2NmFrom.Text = "" : lblダミー2NmTo.Text = ""
        lblダミー3NmFrom.Text = "" : lblダミー3NmTo.Text = ""

        ' The store name is looked up again because the label clearing above wiped it. Only the
        ' From label gets a name, even though To holds the same store.
        If gintIni処理店舗 <> 99999 Then
            lbl店舗NmFrom.Text = fncTenpo_Nm_Get(txt店舗From.Text)
        End If

        'ファンクションキー設定
        Fkey(F終了) = True       '検索
        ' Together with F終了, the flags for the eight listed keys are all set True here;
        ' subFkey_Function then applies them.
        Fkey(F中止) = True       '条件クリア
        Fkey(F印刷) = True       '画面ハードコピー
        Fkey(F即印刷) = True       '印刷設定
        Fkey(FＰＤＦ) = True       '印刷
        Fkey(FＣＳＶ) = True       'プレビュー
        Fkey(F担当) = True      '前頁
        Fkey(F設定) = True      '次頁

        'ファンクションキーの設定
        Call subFkey_Function()

        ' Cleared so that the first LostFocus after initialisation runs its checks normally.
        mblnChk_Cancel = False      'キャンセルフラグを初期化
        ' mTxtBox is focused and rbn1_1 selected before the memo is set from mTxtBox's Tag. The
        ' focus set here is replaced by the final focus below.
        mTxtBox.Focus()
        rbn1_1.Checked = True
        Call subメモ設定(mTxtBox.Tag)

        '処理店舗が"全店舗"以外ならば日付にポインタｾｯﾄ
        If gintIni処理店舗 = 99999 Then
            ' With all stores, the cursor starts on the store From box, with its text selected for
            ' overwriting.
            txt店舗From.Focus()
            txt店舗From.SelectAll()
        Else
            ' With a fixed store, the cursor starts on the slip-date From box instead, because the
            ' store range is already set.
            txt伝票日付From.Focus()
            txt伝票日付From.SelectAll()
        End If

    End Sub
#End Region

End Class
