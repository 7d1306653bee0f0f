' Handles entry and checking of the paired From/To range boxes for store, staff, transfer
' category, time and shelf number on this form. Each LostFocus handler follows one pattern: clear
' mblnERR_On, record the active control, then either restore a saved code and name (store and
' staff boxes only, when mintHomeFlag is 1) or run checks unless mblnChk_Cancel is set or the box
' reports an error value. The checks fill an empty box with the item's initial value, look up a
' display name, and in To handlers compare From with To and show message (16,16) through CntFP
' when From is larger. Any failure sets mblnChk_Cancel, so the next LostFocus handler to run skips
' its checks and then clears the flag. KeyDown handlers copy From into To when the item's copy
' flag is 1, and the combo box handlers widen the list while it is open and write the chosen row's
' code and name back to the text box.
#Region "frmMT0902"

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

    '-- ローカル変数定義 --
    '----複写デバック用----2015/06/24 メンバー追加


    Private Sub txt店舗To_LostFocus(sender As Object, e As System.EventArgs) Handles txt店舗To.LostFocus
        ' Reset on every entry; by the end of the handler this flag alone decides whether
        ' mblnChk_Cancel is raised for the next handler.
        mblnERR_On = False      'エラーフラグ
        ' Stores whatever the form reports as its active control while focus leaves this box, in
        ' the shared mconCONTROL.
        mconCONTROL = Me.ActiveControl
        '----複写デバック用----2015/06/24 追加
        If mintHomeFlag = 1 Then
            ' With mintHomeFlag at 1 the code and name held in mstrCd and mstrNm are put back
            ' instead of running the checks. Clearing the flag makes this happen once per setting.
            txt店舗To.Text = mstrCd
            lbl店舗NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            '================================================< チェック処理 >==========================================================
            'ＥＣＳキーが押されたかﾁｪｯｸ
            If mblnChk_Cancel = True Then GoTo Err_Renamed
            'エラーの場合は処理しない
            If txt店舗To.NnsErrValue = True Then GoTo Err_Renamed

            '必須チェック
            If txt店舗To.Text = vbNullString Then
                ' An empty To box is filled with the item's initial To value, focus goes back to
                ' it and the error flag is raised. The range check below then compares against
                ' this filled value.
                txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
                txt店舗To.Focus()
                mblnERR_On = True
            Else
                Dim intCD As Integer
                ' Only the first five characters are parsed, so "123" gives 123. CInt raises an
                ' error if those characters are not numeric.
                intCD = CInt(Mid(txt店舗To.Text, 1, 5)) '16/05/27 TD7769対応 add
                '店舗名称を取得、表示
                lbl店舗NmTo.Text = fncTenpo_Nm_Get(intCD) '16/05/27 TD7769対応 change
                '16/07/01 TD7769対応
                If txt店舗To.Text = "99999" Then
                    ' The exact text "99999" blanks the label even when the lookup above returned
                    ' a name.
                    lbl店舗NmTo.Text = ""
                End If
            End If
        End If
' The range check below runs after the checks above or the Home restore. The cancel flag or an
' error value skips it, as it skips those checks.

        '店舗の大小チェック
        If CLng(txt店舗From.Text) > CLng(txt店舗To.Text) Then
            ' Both texts go through CLng, so the comparison is numeric: From 120 and To 50 gives
            ' 120 > 50 and fails, while "9" and "10" pass. If FncGET_MSG returns False, whatever
            ' mcntFPstrMsg already holds is shown in CntFP slot 5.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt店舗To.Focus()
                mblnERR_On = True
            End With
        Else
            ' When the range is valid, slot 5 is redrawn with an empty message, clearing any
            ' earlier range error.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
' Reached by the cancel or error-value jumps as well as by normal flow, so the combo handling
' below runs on every path.
Err_Renamed:

        'レジ番号、特売名フォーカスイン処理
        If txt店舗From.Text = txt店舗To.Text Then
            'レジ番号コンボボックス生成
            subレジ番号コンボボックス生成()
            '特売名コンボボックス生成
            sub特売名コンボボックス生成()
        Else
            ' When From and To name different stores, the register and sale combos are unbound.
            ' They are only built when a single store is chosen.
            cboレジ番号From.DataSource = Nothing
            cboレジ番号To.DataSource = Nothing
            cbo特売From.DataSource = Nothing
            cbo特売To.DataSource = Nothing
        End If

        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        ' mblnChk_Cancel is cleared first and raised again only if this handler flagged an error.
        ' The box that receives focus after a failed check then skips its own checks once.
        If mblnERR_On = True Then mblnChk_Cancel = True

        ' An error value reported by the box also raises the cancel flag, even when no check ran.
        If txt店舗To.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies From into To only when the item's copy flag is 1.
    ''' </summary>
    Private Sub txt店舗From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt店舗From.KeyDown
        If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
            ' Enter or Home triggers the copy. Empty text or "0" leaves the To box unchanged.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then '相手を初期値に移しておく必要有
                If txt店舗From.Text = vbNullString Then Exit Sub
                If txt店舗From.Text = "0" Then Exit Sub
                txt店舗To.Text = txt店舗From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the label runs subタグ処理 unless the item's mintToTxtFlag equals C_カーソル移動許.Move.
    ''' </summary>
    Private Sub lbl店舗_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lbl店舗.MouseClick
        If gudt項目Data(C_店舗).mintToTxtFlag = C_カーソル移動許.Move Then Exit Sub

        'タグ処理
        Call subタグ処理()

    End Sub

    ''' <summary>
    ''' Opening the list moves the combo to the wide From position on the item's row (mintPosY plus
    ''' C_CalendarY_Space) and shows at most 10 items.
    ''' </summary>
    Private Sub cbo店舗From_DropDown(sender As Object, e As System.EventArgs) Handles cbo店舗From.DropDown
        cbo店舗From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo店舗From.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' Same as the From combo, using the To x position.
    ''' </summary>
    Private Sub cbo店舗To_DropDown(sender As Object, e As System.EventArgs) Handles cbo店舗To.DropDown
        cbo店舗To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo店舗To.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' Closing returns the combo to its narrow size. Focus goes to txt店舗To from both the From and
    ''' the To combo.
    ''' </summary>
    Private Sub cbo店舗From_DropDownClosed(sender As Object, e As System.EventArgs) Handles cbo店舗From.DropDownClosed
        cbo店舗From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo店舗From.Refresh()
        txt店舗To.Focus()
    End Sub

    ''' <summary>
    ''' Also sends focus to txt店舗To after shrinking the To combo.
    ''' </summary>
    Private Sub cbo店舗To_DropDownClosed(sender As Object, e As System.EventArgs) Handles cbo店舗To.DropDownClosed
        cbo店舗To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo店舗To.Refresh()
        txt店舗To.Focus()
    End Sub

    ''' <summary>
    ''' SelectedIndex is used directly as a row index into gdtbTenpo, so the combo must list that
    ''' table's rows in the same order.
    ''' </summary>
    Private Sub cbo店舗From_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbo店舗From.SelectionChangeCommitted
        ' The code is written with the "####0" format, which drops leading zeros: a CD of 00123
        ' becomes "123". The name goes straight to the label, with no lookup.
        Dim dr As DataRow = gdtbTenpo.Rows(cbo店舗From.SelectedIndex)
        '選択されたデータをコントロールに反映
        txt店舗From.Text = Format(CInt(dr("CD")), "####0")
        lbl店舗NmFrom.Text = dr("NM")
        'フォーカス移動
        txt店舗From.Focus()
    End Sub

    ''' <summary>
    ''' Same as the From combo, writing into the To box and label.
    ''' </summary>
    Private Sub cbo店舗To_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbo店舗To.SelectionChangeCommitted
        Dim dr As DataRow = gdtbTenpo.Rows(cbo店舗To.SelectedIndex)
        '選択されたデータをコントロールに反映
        txt店舗To.Text = Format(CInt(dr("CD")), "####0")
        lbl店舗NmTo.Text = dr("NM")
        'フォーカス移動
        txt店舗To.Focus()
    End Sub

    ''' <summary>
    ''' Looks up a name with Rows.Find, passing a one-element key array, so gdtbTanto needs a
    ''' single-column primary key on the code.
    ''' </summary>
    Private Function fncTanto_Nm_Get(ByVal intCd As Integer) As String
        '対象のCdの名称を取得
        Dim key(0) As Object
        key(0) = intCd
        Dim dr As DataRow = gdtbTanto.Rows.Find(key)
        ' When no row matches, an empty string is returned, so an unknown code shows a blank label
        ' rather than an error.
        If dr Is Nothing Then
            Return ""
        Else
            Return dr("NM").ToString
        End If
    End Function

    ''' <summary>
    ''' Works like the store To handler with two differences: it has no range check, and the code
    ''' "0" blanks the label instead of "99999".
    ''' </summary>
    Private Sub txt担当From_LostFocus(sender As Object, e As System.EventArgs) Handles txt担当From.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt担当From.Text = mstrCd
            lbl担当NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            '================================================< チェック処理 >==========================================================
            'ＥＣＳキーが押されたかﾁｪｯｸ
            If mblnChk_Cancel = True Then GoTo Err_Renamed
            'エラーの場合は処理しない
            If txt担当From.NnsErrValue = True Then GoTo Err_Renamed

            '必須チェック
            If txt担当From.Text = vbNullString Then
                ' An empty box takes the item's initial From value and is flagged as an error.
                txt担当From.Text = gudt項目Data(C_担当).mlngInitFrom
                txt担当From.Focus()
                mblnERR_On = True
            Else
                Dim intCD As Integer
                ' Parses at most five leading characters, as in the store handler.
                intCD = CInt(Mid(txt担当From.Text, 1, 5)) '16/05/27 TD7769対応 add
                '担当名称を取得、表示
                lbl担当NmFrom.Text = fncTanto_Nm_Get(intCD) '16/05/27 TD7769対応 change
                '16/07/01 TD7769対応
                If txt担当From.Text = "0" Then
                    lbl担当NmFrom.Text = ""
                End If
            End If
        End If
' From here down, only the cancel-flag bookkeeping remains.
Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        ' A failure here makes the next LostFocus handler skip its checks once.
        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt担当From.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub
    ''' <summary>
    ''' Same flow as the store To handler, but it does not touch the register or sale combos.
    ''' </summary>
    Private Sub txt担当To_LostFocus(sender As Object, e As System.EventArgs) Handles txt担当To.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt担当To.Text = mstrCd
            lbl担当NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            '================================================< チェック処理 >==========================================================
            'ＥＣＳキーが押されたかﾁｪｯｸ
            If mblnChk_Cancel = True Then GoTo Err_Renamed
            'エラーの場合は処理しない
            If txt担当To.NnsErrValue = True Then GoTo Err_Renamed

            '必須チェック
            If txt担当To.Text = vbNullString Then
                ' Refills an empty To box with the item's initial To value.
                txt担当To.Text = gudt項目Data(C_担当).mlngInitTo
                txt担当To.Focus()
                mblnERR_On = True
            Else
                Dim intCD As Integer
                intCD = CInt(Mid(txt担当To.Text, 1, 5)) '16/05/27 TD7769対応 add
                '担当名称を取得、表示
                lbl担当NmTo.Text = fncTanto_Nm_Get(intCD) '16/05/27 TD7769対応 change
                '16/07/01 TD7769対応
                If txt担当To.Text = "99999" Then
                    lbl担当NmTo.Text = ""
                End If
            End If
        End If
        '担当の大小チェック
        If CLng(txt担当From.Text) > CLng(txt担当To.Text) Then
            ' Numeric comparison of the two staff codes: From 300 and To 20 fails, shows message
            ' (16,16) and returns focus to To.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt担当To.Focus()
                mblnERR_On = True
            End With
        Else
            ' A valid range clears the message slot.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

' The cancel and error-value jumps land here, skipping the range check.
Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt担当To.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub

    ''' <summary>
    ''' Enter or Home copies a non-empty From other than "0" into To when the copy flag is 1.
    ''' </summary>
    Private Sub txt担当From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt担当From.KeyDown
        If gudt項目Data(C_担当).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then '相手を初期値に移しておく必要有
                If txt担当From.Text = vbNullString Then Exit Sub
                If txt担当From.Text = "0" Then Exit Sub
                txt担当To.Text = txt担当From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking either staff box always runs subタグ処理, without the mintToTxtFlag test that
    ''' the label click applies.
    ''' </summary>
    Private Sub txt担当From_DoubleClick(sender As Object, e As System.EventArgs) Handles txt担当From.DoubleClick
        'タグ処理
        Call subタグ処理()

        Exit Sub
    End Sub
    Private Sub txt担当To_DoubleClick(sender As Object, e As System.EventArgs) Handles txt担当To.DoubleClick
        'タグ処理
        Call subタグ処理()

        Exit Sub
    End Sub
    ''' <summary>
    ''' Runs subタグ処理 only when the staff item's mintToTxtFlag is not C_カーソル移動許.Move.
    ''' </summary>
    Private Sub lbl担当_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lbl担当.MouseClick
        If gudt項目Data(C_担当).mintToTxtFlag = C_カーソル移動許.Move Then Exit Sub

        'タグ処理
        Call subタグ処理()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Widens the staff From combo on its row and caps the list at 10 items.
    ''' </summary>
    Private Sub cbo担当From_DropDown(sender As Object, e As System.EventArgs) Handles cbo担当From.DropDown
        cbo担当From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_担当).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo担当From.MaxDropDownItems = 10
    End Sub

    Private Sub cbo担当To_DropDown(sender As Object, e As System.EventArgs) Handles cbo担当To.DropDown
        cbo担当To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_担当).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo担当To.MaxDropDownItems = 10
    End Sub

    ''' <summary>
    ''' Closing either staff combo shrinks it and sends focus to txt担当To.
    ''' </summary>
    Private Sub cbo担当From_DropDownClosed(sender As Object, e As System.EventArgs) Handles cbo担当From.DropDownClosed
        cbo担当From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_担当).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo担当From.Refresh()
        txt担当To.Focus()
    End Sub

    Private Sub cbo担当To_DropDownClosed(sender As Object, e As System.EventArgs) Handles cbo担当To.DropDownClosed
        cbo担当To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_担当).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo担当To.Refresh()
        txt担当To.Focus()
    End Sub

    ''' <summary>
    ''' The row is taken from gdtbTanto by SelectedIndex, so the combo order must match the table's
    ''' row order.
    ''' </summary>
    Private Sub cbo担当From_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbo担当From.SelectionChangeCommitted
        Dim dr As DataRow = gdtbTanto.Rows(cbo担当From.SelectedIndex)
        '選択されたデータをコントロールに反映
        txt担当From.Text = Format(CInt(dr("CD")), "####0")
        lbl担当NmFrom.Text = dr("NM")
        'フォーカス移動
        txt担当From.Focus()
    End Sub

    ''' <summary>
    ''' Writes the chosen staff code without leading zeros, plus its name, into the To box and
    ''' label.
    ''' </summary>
    Private Sub cbo担当To_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cbo担当To.SelectionChangeCommitted
        Dim dr As DataRow = gdtbTanto.Rows(cbo担当To.SelectedIndex)
        '選択されたデータをコントロールに反映
        txt担当To.Text = Format(CInt(dr("CD")), "####0")
        lbl担当NmTo.Text = dr("NM")
        'フォーカス移動
        txt担当To.Focus()
    End Sub

    ''' <summary>
    ''' There is no restore branch and no name lookup here. The only check fills an empty box with
    ''' the initial From value.
    ''' </summary>
    Private Sub txt振替区分From_LostFocus(sender As Object, e As System.EventArgs) Handles txt振替区分From.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        '================================================< チェック処理 >==========================================================
        'ＥＣＳキーが押されたかﾁｪｯｸ
        If mblnChk_Cancel = True Then GoTo Err_Renamed
        'エラーの場合は処理しない
        If txt振替区分From.NnsErrValue = True Then GoTo Err_Renamed

        '必須チェック
        If txt振替区分From.Text = vbNullString Then
            ' The filled value is flagged as an error, so the cancel flag is raised at the end.
            txt振替区分From.Text = gudt項目Data(C_振替区分).mlngInitFrom
            txt振替区分From.Focus()
            mblnERR_On = True
        End If

Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt振替区分From.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub
    ''' <summary>
    ''' There is no mintHomeFlag branch, unlike the store and staff To handlers.
    ''' </summary>
    Private Sub txt振替区分To_LostFocus(sender As Object, e As System.EventArgs) Handles txt振替区分To.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        '================================================< チェック処理 >==========================================================
        'ＥＣＳキーが押されたかﾁｪｯｸ
        If mblnChk_Cancel = True Then GoTo Err_Renamed
        'エラーの場合は処理しない
        If txt振替区分To.NnsErrValue = True Then GoTo Err_Renamed

        '必須チェック
        If txt振替区分To.Text = vbNullString Then
            ' An empty To box takes the item's initial To value before the range comparison.
            txt振替区分To.Text = gudt項目Data(C_振替区分).mlngInitTo
            txt振替区分To.Focus()
            mblnERR_On = True
        End If

        '振替区分の大小チェック
        If CLng(txt振替区分From.Text) > CLng(txt振替区分To.Text) Then
            ' From greater than To, compared as whole numbers, shows message (16,16) and returns
            ' focus to To.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt振替区分To.Focus()
                mblnERR_On = True
            End With
        Else
            ' A valid range clears slot 5.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

' The cancel and error-value jumps skip the range check.
Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt振替区分To.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub

    ''' <summary>
    ''' Only Enter triggers the copy here, not Home.
    ''' </summary>
    Private Sub txt振替区分From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt振替区分From.KeyDown
        If gudt項目Data(C_振替区分).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then '相手を初期値に移しておく必要有
                If txt振替区分From.Text = vbNullString Then Exit Sub
                If txt振替区分From.Text = "0" Then Exit Sub
                txt振替区分To.Text = txt振替区分From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty box is filled from gintSTART_Time rather than from the item's initial value.
    ''' </summary>
    Private Sub txt時間From_LostFocus(sender As Object, e As System.EventArgs) Handles txt時間From.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        '================================================< チェック処理 >==========================================================
        'ＥＣＳキーが押されたかﾁｪｯｸ
        If mblnChk_Cancel = True Then GoTo Err_Renamed
        'エラーの場合は処理しない
        If txt時間From.NnsErrValue = True Then GoTo Err_Renamed

        '必須チェック
        If txt時間From.Text = vbNullString Then
            ' The hours and minutes of gintSTART_Time (hhmmss) are shown as a time, e.g. 93059
            ' becomes 930, shown as "09:30".
            txt時間From.Text = Format(gintSTART_Time \ 100, "00:00")
            txt時間From.Focus()
            mblnERR_On = True
        End If

Err_Renamed:
        ' This copy runs after the label, so it happens even when the checks were skipped. Any
        ' text that IsDate accepts, such as "09:30", is copied into To.
        If gudt項目Data(C_時間).mintCopyFlag = 1 Then
            If IsDate(txt時間From.Text) = True Then
                txt時間To.Text = txt時間From.Text
            End If
        End If

        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt時間From.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub
    ''' <summary>
    ''' The time To handler has no restore branch, and an empty box defaults to the same start time
    ''' as From.
    ''' </summary>
    Private Sub txt時間To_LostFocus(sender As Object, e As System.EventArgs) Handles txt時間To.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        '================================================< チェック処理 >==========================================================
        'ＥＣＳキーが押されたかﾁｪｯｸ
        If mblnChk_Cancel = True Then GoTo Err_Renamed
        'エラーの場合は処理しない
        If txt時間To.NnsErrValue = True Then GoTo Err_Renamed

        '必須チェック
        If txt時間To.Text = vbNullString Then
            ' Uses the same hhmm formatting as the From handler.
            txt時間To.Text = Format(gintSTART_Time \ 100, "00:00")
            txt時間To.Focus()
            mblnERR_On = True
        End If
        '時間の大小チェック
        If CLng(Replace(txt時間From.Text, ":", "")) > CLng(Replace(txt時間To.Text, ":", "")) Then
            ' The colons are removed before CLng, so "09:30" becomes 930 and "13:05" becomes 1305.
            ' 930 < 1305 passes, while From "14:00" against To "13:05" fails.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt時間To.Focus()
                mblnERR_On = True
            End With
        Else
            ' A valid time range clears slot 5.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt時間To.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub

    ''' <summary>
    ''' Enter copies From into To whenever IsDate accepts the text. Unlike the other KeyDown
    ''' handlers, "0" is not excluded.
    ''' </summary>
    Private Sub txt時間From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt時間From.KeyDown
        If gudt項目Data(C_時間).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt時間From.Text = vbNullString Then Exit Sub
                If IsDate(txt時間From.Text) = True Then
                    txt時間To.Text = txt時間From.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the transfer category From handler: the only check fills an empty box with
    ''' the shelf item's initial From value.
    ''' </summary>
    Private Sub txt棚番号From_LostFocus(sender As Object, e As System.EventArgs) Handles txt棚番号From.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        '================================================< チェック処理 >==========================================================
        'ＥＣＳキーが押されたかﾁｪｯｸ
        If mblnChk_Cancel = True Then GoTo Err_Renamed
        'エラーの場合は処理しない
        If txt棚番号From.NnsErrValue = True Then GoTo Err_Renamed

        '必須チェック
        If txt棚番号From.Text = vbNullString Then
            txt棚番号From.Text = gudt項目Data(C_棚番号).mlngInitFrom
            txt棚番号From.Focus()
            mblnERR_On = True
        End If

Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        ' A failure raises the cancel flag for the next handler.
        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt棚番号From.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same pattern as the transfer category To handler, applied to shelf numbers.
    ''' </summary>
    Private Sub txt棚番号To_LostFocus(sender As Object, e As System.EventArgs) Handles txt棚番号To.LostFocus
        mblnERR_On = False      'エラーフラグ
        mconCONTROL = Me.ActiveControl

        '================================================< チェック処理 >==========================================================
        'ＥＣＳキーが押されたかﾁｪｯｸ
        If mblnChk_Cancel = True Then GoTo Err_Renamed
        'エラーの場合は処理しない
        If txt棚番号To.NnsErrValue = True Then GoTo Err_Renamed

        '必須チェック
        If txt棚番号To.Text = vbNullString Then
            ' An empty To box takes the initial To value before the comparison.
            txt棚番号To.Text = gudt項目Data(C_棚番号).mlngInitTo
            txt棚番号To.Focus()
            mblnERR_On = True
        End If
        '棚の大小チェック
        If CLng(txt棚番号From.Text) > CLng(txt棚番号To.Text) Then
            ' Numeric comparison: From 15 and To 9 fails and shows message (16,16).
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt棚番号To.Focus()
                mblnERR_On = True
            End With
        Else
            ' A valid range clears slot 5.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

' The cancel and error-value jumps skip the shelf range check.
Err_Renamed:
        '================================================< チェック用 >============================================================
        'フォーカスインから来た場合の処理
        mblnChk_Cancel = False

        If mblnERR_On = True Then mblnChk_Cancel = True

        If txt棚番号To.NnsErrValue = True Then
            mblnChk_Cancel = True
            Exit Sub
        End If
        '==========================================================================================================================

        Exit Sub
    End Sub

    ''' <summary>
    ''' Enter copies a non-empty From other than "0" into To when the shelf copy flag is 1.
    ''' </summary>
    Private Sub txt棚番号From_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt棚番号From.KeyDown
        If gudt項目Data(C_棚番号).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then '相手を初期値に移しておく必要有
                If txt棚番号From.Text = vbNullString Then Exit Sub
                If txt棚番号From.Text = "0" Then Exit Sub
                txt棚番号To.Text = txt棚番号From.Text
            End If
        End If
    End Sub

End Class

#End Region
