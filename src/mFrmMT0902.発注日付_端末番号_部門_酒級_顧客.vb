' Validates and normalises From/To range text boxes as focus leaves them, for one date pair and
' several numeric code pairs. Each LostFocus handler refills an empty box with a default and pulls
' focus back. The To handlers check that From is not greater than To and show message (16,16)
' through CntFP otherwise. Code boxes also fill a name label from gdtbBumon, gdtbDbnri or gobjKmf.
' All handlers share mblnERR_On, mblnChk_Cancel, mconCONTROL and mintHomeFlag: an error sets
' mblnChk_Cancel, which makes the next LostFocus skip its checks once. KeyDown handlers copy From
' into To when the row's mintCopyFlag is 1, and double-clicks or label clicks seed a calendar and
' call subタグ処理.
Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

    'Home端末時の処理用

    ' コンボボックス配置定数

#Region "項目に入力を行った場合の処理"

    '発注日付From------------------------------------------------------------------------------
    Private Sub txt発注日付From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt発注日付From.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        mblnERR_On = False
        ' ActiveControl is already the control taking focus, so mconCONTROL holds the destination,
        ' not txt発注日付From.
        mconCONTROL = Me.ActiveControl
        ' Checks are skipped when the previous handler failed (mblnChk_Cancel) or the box flags
        ' its own error, so a forced Focus() back to another box does not start a second error
        ' here.
        If mblnChk_Cancel = True Or txt発注日付From.NnsErrValue = True Then
        Else
            If txt発注日付From.Text = vbNullString Then '項目に入力がない場合
                ' An empty box gets the start date with slashes inserted by the format mask, e.g.
                ' 12345678 becomes "1234/56/78", and focus returns here so the user confirms it.
                txt発注日付From.Text = Format(gintSTART_Date, "0000/00/00")
                txt発注日付From.Focus()
                mblnERR_On = True
            End If
        End If

        ' This copy runs even when the checks above were skipped, but only if the From text parses
        ' as a date.
        If gudt項目Data(C_発注日付).mintCopyFlag = 1 Then
            If IsDate(txt発注日付From.Text) Then
                txt発注日付To.Text = txt発注日付From.Text
            End If
        End If

        ' The flag is rebuilt from scratch: it ends True only when this handler raised an error or
        ' the box reports NnsErrValue, so it cancels exactly the next LostFocus.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt発注日付From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    '発注日付To------------------------------------------------------------------------------
    Private Sub txt発注日付To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt発注日付To.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt発注日付To.NnsErrValue = True Then
        Else
            If txt発注日付To.Text = vbNullString Then '項目に入力がない場合
                txt発注日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt発注日付To.Focus()
                mblnERR_On = True
            End If

            '入力チェック
            If CLng(Replace(Me.txt発注日付From.Text, "/", "")) > CLng(Replace(Me.txt発注日付To.Text, "/", "")) Then
                ' Slashes are stripped before the numeric compare, so "1234/56/78" compares as
                ' 12345678; both boxes must hold only digits and slashes for CLng to succeed.
                With gobjCommDB
                    ' If the message text cannot be fetched, mcntFPstrMsg keeps its old text, but
                    ' the display call below still runs.
                    If .FncGET_MSG(16, 16) = True Then              '開始値 < '終了値
                        Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                    Me.txt発注日付To.Focus()
                    mblnERR_On = True
                End With
            Else
                ' A valid range clears the message, so an earlier range error does not stay on
                ' screen.
                Me.CntFP.mcntFPstrMsg = ""
                Me.CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt発注日付To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    Private Sub txt発注日付From_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt発注日付From.KeyDown
        ' Enter-key copying is active only when the date row's copy flag is 1.
        If gudt項目Data(C_発注日付).mintCopyFlag <> 1 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If txt発注日付From.Text = vbNullString Then Exit Sub

            ' Round-tripping through CInt lets the user type eight digits with or without slashes;
            ' "12345678" becomes "1234/56/78", fails IsDate, and To is left unchanged.
            If IsDate(Format(CInt(Replace(Me.txt発注日付From.Text, "/", "")), "0000/00/00")) Then
                Me.txt発注日付To.Text = Format(CInt(Replace(Me.txt発注日付From.Text, "/", "")), "0000/00/00")
            End If
        End If
    End Sub

    '発注日付 タグ処理
    Private Sub txt発注日付From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt発注日付From.DoubleClick
        ' The calendar needs a valid date, so an unparsable box is first overwritten with the
        ' start date before CDate is called.
        If IsDate(txt発注日付From.Text) Then
            mclMCalenderFrom.SelectionEnd = CDate(txt発注日付From.Text)
        Else
            txt発注日付From.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderFrom.SelectionEnd = CDate(txt発注日付From.Text)
        End If

        ' The calendar's selection is set before subタグ処理 runs, then focus moves to the calendar.
        subタグ処理()
        mclMCalenderFrom.Focus()
    End Sub
    ''' <summary>
    ''' Same as the From double-click, but it seeds mclMCalenderTo.
    ''' </summary>
    Private Sub txt発注日付To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt発注日付To.DoubleClick
        If IsDate(txt発注日付To.Text) Then
            Me.mclMCalenderTo.SelectionEnd = CDate(txt発注日付To.Text)
        Else
            txt発注日付To.Text = Format(gintSTART_Date, "0000/00/00")
            Me.mclMCalenderTo.SelectionEnd = CDate(txt発注日付To.Text)
        End If

        subタグ処理()
        mclMCalenderTo.Focus()

    End Sub
    ''' <summary>
    ''' Unlike the double-click, a label click never rewrites the box; an invalid text only makes
    ''' the calendar start at the start date. It does nothing when mintToTxtFlag is 1.
    ''' </summary>
    Private Sub lbl発注日付_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl発注日付.MouseClick
        If gudt項目Data(C_発注日付).mintToTxtFlag <> 1 Then
            If IsDate(txt発注日付From.Text) Then
                mclMCalenderFrom.SelectionEnd = CDate(txt発注日付From.Text)
            Else
                mclMCalenderFrom.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
            End If
            subタグ処理()
            mclMCalenderFrom.Focus()
        End If
    End Sub

    '端末番号From-----------------------------------------------------------------------------
    Private Sub txt端末番号From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt端末番号From.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        mblnERR_On = False
        ' Same pattern as the date From box; an empty box gets mlngInitFrom of the 端末番号 row.
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt端末番号From.NnsErrValue = True Then
        Else
            If txt端末番号From.Text = vbNullString Then '項目に入力がない場合
                txt端末番号From.Text = CStr(gudt項目Data(C_端末番号).mlngInitFrom)
                txt端末番号From.Focus()
                mblnERR_On = True
            End If
        End If
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt端末番号From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '端末番号To------------------------------------------------------------------------------
    Private Sub txt端末番号To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt端末番号To.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        ' Same pattern as txt発注日付To, with mlngInitTo as the default.
        If mblnChk_Cancel = True Or txt端末番号To.NnsErrValue = True Then
        Else
            If txt端末番号To.Text = vbNullString Then '項目に入力がない場合
                txt端末番号To.Text = CStr(gudt項目Data(C_端末番号).mlngInitTo)
                txt端末番号To.Focus()
                mblnERR_On = True
            End If

            '入力チェック
            If CLng(Me.txt端末番号From.Text) > CLng(Me.txt端末番号To.Text) Then
                ' Reached when the From number exceeds the To number, compared as Long without any
                ' slash stripping.
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then              '開始値 < '終了値
                        Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                    Me.txt端末番号To.Focus()
                    mblnERR_On = True
                End With
            Else
                Me.CntFP.mcntFPstrMsg = ""
                Me.CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt端末番号To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    Private Sub txt端末番号From_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt端末番号From.KeyDown
        If gudt項目Data(C_端末番号).mintCopyFlag <> 1 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If txt端末番号From.Text = vbNullString Then Exit Sub
            ' "0" counts as the unset lower bound and is not copied into To.
            If txt端末番号From.Text = "0" Then Exit Sub

            Me.txt端末番号To.Text = Me.txt端末番号From.Text
        End If
    End Sub

    ''' <summary>
    ''' Rows.Find with a one-element key array needs a primary key on gdtbBumon; an unknown code
    ''' yields "" rather than an error.
    ''' </summary>
    Private Function fncBumon_Nm_Get(ByVal intCd As Integer) As String
        Dim drwFound(0) As Object
        Dim drwFind As DataRow

        drwFound(0) = intCd

        drwFind = gdtbBumon.Rows.Find(drwFound)
        If drwFind Is Nothing Then
            fncBumon_Nm_Get = ""
        Else
            fncBumon_Nm_Get = drwFind("NM").ToString
        End If
    End Function

    '部門From-----------------------------------------------------------------------------
    Private Sub txt部門From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt部門From.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        Dim intBumonCd As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' With mintHomeFlag 1, mstrCd and mstrNm are taken as they are and all checks are skipped;
        ' clearing the flag means only one LostFocus uses them.
        If mintHomeFlag = 1 Then 'Home端末時
            txt部門From.Text = mstrCd
            lbl部門NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt部門From.NnsErrValue = True Then
        Else
            If txt部門From.Text = vbNullString Then '項目に入力がない場合
                txt部門From.Text = CStr(gudt項目Data(C_部門).mlngInitFrom)
                txt部門From.Focus()
                mblnERR_On = True
            Else
                ' Only the first four characters become the lookup code, e.g. "12345" looks up
                ' 1234.
                intBumonCd = CInt(Mid(txt部門From.Text, 1, 4))
                lbl部門NmFrom.Text = fncBumon_Nm_Get(intBumonCd)
                ' "0" always leaves the label blank, even if the table holds a row with code 0.
                If txt部門From.Text = "0" Then lbl部門NmFrom.Text = ""
            End If
        End If
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt部門From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '部門To------------------------------------------------------------------------------
    Private Sub txt部門To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt部門To.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        Dim intBumonCd As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' In the Home branch the range check below still runs, because only the cancel branch
        ' jumps past it.
        If mintHomeFlag = 1 Then 'Home端末時
            txt部門To.Text = mstrCd
            lbl部門NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt部門To.NnsErrValue = True Then
            ' The jump skips the range check as well, not just the empty/name step.
            GoTo NO_CHECK
        Else
            If txt部門To.Text = vbNullString Then '項目に入力がない場合
                txt部門To.Text = CStr(gudt項目Data(C_部門).mlngInitTo)
                txt部門To.Focus()
                mblnERR_On = True
            Else
                intBumonCd = CInt(Mid(txt部門To.Text, 1, 4))
                lbl部門NmTo.Text = fncBumon_Nm_Get(intBumonCd)
                ' "9999" always leaves the label blank.
                If txt部門To.Text = "9999" Then lbl部門NmTo.Text = ""
            End If
        End If

        '入力チェック
        If CLng(Me.txt部門From.Text) > CLng(Me.txt部門To.Text) Then
            ' Reached when the From code exceeds the To code, including just after an empty To was
            ' refilled with mlngInitTo.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then              '開始値 < '終了値
                    Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)
                Me.txt部門To.Focus()
                mblnERR_On = True
            End With
        Else
            Me.CntFP.mcntFPstrMsg = ""
            Me.CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt部門To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub


    '部門From------------------------------------------------------------------------------
    Private Sub txt部門From_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt部門From.KeyDown
        ' For 部門 the Home key triggers the copy as well as Enter.
        If gudt項目Data(C_部門).mintCopyFlag <> 1 Then Exit Sub
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then
            If txt部門From.Text = vbNullString Then Exit Sub
            If txt部門From.Text = "0" Then Exit Sub

            Me.txt部門To.Text = Me.txt部門From.Text
        End If
    End Sub

    '部門 タグ処理
    Private Sub txt部門From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門From.DoubleClick
        subタグ処理()
    End Sub
    Private Sub txt部門To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門To.DoubleClick
        subタグ処理()
    End Sub
    Private Sub lbl部門_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl部門.MouseClick
        If gudt項目Data(C_部門).mintToTxtFlag <> 1 Then
            subタグ処理()
        End If
    End Sub

    ' cbo部門From ドロップダウン
    Private Sub cbo部門From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門From.DropDown
        ' On open, the combo is widened to C_ComboBoxWidth on the row's mintPosY plus
        ' C_CalendarY_Space, and it lists up to 10 items.
        Me.cbo部門From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_部門).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)        'Ver.7.00変更
        Me.cbo部門From.MaxDropDownItems = 10
    End Sub
    ' cbo部門To ドロップダウン
    Private Sub cbo部門To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門To.DropDown
        Me.cbo部門To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_部門).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo部門To.MaxDropDownItems = 10
    End Sub
    ' cbo部門From ドロップダウンクローズド
    Private Sub cbo部門From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門From.DropDownClosed
        ' On close, it shrinks back to the _Min bounds; focus then goes to txt部門To.
        Me.cbo部門From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_部門).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)    'Ver.7.00変更
        Me.cbo部門From.Refresh()
        Me.txt部門To.Focus()
    End Sub
    ' cbo部門To ドロップダウンクローズド
    Private Sub cbo部門To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門To.DropDownClosed
        ' Same restore for the To combo, again sending focus to txt部門To.
        Me.cbo部門To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_部門).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        Me.cbo部門To.Refresh()
        Me.txt部門To.Focus()
    End Sub
    ' cbo部門From インデックス値変更後
    Private Sub cbo部門From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門From.SelectionChangeCommitted
        Dim drwFind As DataRow
        ' SelectedIndex is used directly as a row index into gdtbBumon, so the combo items must be
        ' in the same order as the table rows.
        drwFind = gdtbBumon.Rows(cbo部門From.SelectedIndex)
        ' The "###0" mask drops leading zeros, e.g. a CD of 0012 is shown as "12".
        txt部門From.Text = Format(CInt(drwFind.Item("CD")), "###0")
        lbl部門NmFrom.Text = CStr(drwFind.Item("NM"))
        ' Focus returns to the box, so its LostFocus later checks the chosen code like typed
        ' input.
        Me.txt部門From.Focus()
    End Sub
    ' cbo部門To インデックス値変更後
    Private Sub cbo部門To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門To.SelectionChangeCommitted
        ' Same row-index mapping as the From combo.
        Dim drwFind As DataRow
        drwFind = gdtbBumon.Rows(cbo部門To.SelectedIndex)
        txt部門To.Text = Format(CInt(drwFind.Item("CD")), "###0")
        lbl部門NmTo.Text = CStr(drwFind.Item("NM"))
        Me.txt部門To.Focus()
    End Sub


    '酒級From-------------------------------------------------------------------------------
    Private Sub txt酒級From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt酒級From.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        mblnERR_On = False
        ' Same pattern as txt端末番号From, using the 酒級 row's mlngInitFrom.
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt酒級From.NnsErrValue = True Then
        Else
            If txt酒級From.Text = vbNullString Then '項目に入力がない場合
                txt酒級From.Text = CStr(gudt項目Data(C_酒級).mlngInitFrom)
                txt酒級From.Focus()
                mblnERR_On = True
            End If
        End If
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt酒級From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '酒級To------------------------------------------------------------------------------
    Private Sub txt酒級To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt酒級To.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        ' Same pattern as txt端末番号To, using the 酒級 row's mlngInitTo and a numeric range check.
        If mblnChk_Cancel = True Or txt酒級To.NnsErrValue = True Then
        Else
            If txt酒級To.Text = vbNullString Then '項目に入力がない場合
                txt酒級To.Text = CStr(gudt項目Data(C_酒級).mlngInitTo)
                txt酒級To.Focus()
                mblnERR_On = True
            End If

            '入力チェック
            If CLng(Me.txt酒級From.Text) > CLng(Me.txt酒級To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then              '開始値 < '終了値
                        Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)
                    Me.txt酒級To.Focus()
                    mblnERR_On = True
                End With
            Else
                Me.CntFP.mcntFPstrMsg = ""
                Me.CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt酒級To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    Private Sub txt酒級From_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt酒級From.KeyDown
        If gudt項目Data(C_酒級).mintCopyFlag <> 1 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If txt酒級From.Text = vbNullString Then Exit Sub
            ' "0" is treated as unset and is not copied.
            If txt酒級From.Text = "0" Then Exit Sub

            Me.txt酒級To.Text = Me.txt酒級From.Text
        End If
    End Sub


    ''' <summary>
    ''' Two lookups are chained: fncGetByCCD resolves the entered code to a record's mlngCD, then
    ''' fnc顧客_get fetches the name by company and that CD. If the first lookup misses, the second
    ''' one searches with CD 0.
    ''' </summary>
    Private Function fncKmf_Nm_Get(ByVal lngCd As Long) As String
        Dim blnFind As Boolean
        Dim lng顧客Cd As Long

        lng顧客Cd = 0

        ' The one-element buffer is recreated before each call, so no values from an earlier
        ' lookup remain in mudtKMF(0).
        gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
        With gobjKmf
            .mintKaisya = gintIni会社
            blnFind = .fncGetByCCD(lngCd)
            If blnFind = True Then
                lng顧客Cd = .mudtKMF(0).mlngCD
            End If
        End With

        ' The buffer is recreated again, so the second call only sees the company and CD set here.
        gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
        With gobjKmf
            .mudtKMF(0).mintKAISYA = gintIni会社
            .mudtKMF(0).mlngCD = lng顧客Cd
            blnFind = .fnc顧客_get()
            If blnFind = True Then
                fncKmf_Nm_Get = .mudtKMF(0).mstrNM
            Else
                fncKmf_Nm_Get = ""
            End If
        End With
    End Function

    '顧客From-------------------------------------------------------------------------------
    Private Sub txt顧客From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt顧客From.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        Dim lng顧客Cd As Long

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' Same Home-terminal behaviour as the 部門 boxes: the prepared code and name are used once
        ' and the checks are skipped.
        If mintHomeFlag = 1 Then 'Home端末時
            txt顧客From.Text = mstrCd
            lbl顧客NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt顧客From.NnsErrValue = True Then
        Else
            If txt顧客From.Text = vbNullString Then '項目に入力がない場合
                txt顧客From.Text = CStr(gudt項目Data(C_顧客).mlngInitFrom)
                txt顧客From.Focus()
                mblnERR_On = True
            Else
                ' Up to the first 13 characters are parsed as Long, which fits 13 digits such as
                ' 9999999999999.
                lng顧客Cd = CLng(Mid(txt顧客From.Text, 1, 13))
                lbl顧客NmFrom.Text = fncKmf_Nm_Get(lng顧客Cd)
                ' "0" always leaves the label blank.
                If txt顧客From.Text = "0" Then lbl顧客NmFrom.Text = ""
            End If
        End If
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt顧客From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    '顧客To------------------------------------------------------------------------------
    Private Sub txt顧客To_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt顧客To.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        Dim lng顧客Cd As Long

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' As with 部門To, the Home branch still falls through to the range check below.
        If mintHomeFlag = 1 Then 'Home端末時
            txt顧客To.Text = mstrCd
            lbl顧客NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt顧客To.NnsErrValue = True Then
            GoTo NO_CHECK
        Else
            If txt顧客To.Text = vbNullString Then '項目に入力がない場合
                txt顧客To.Text = CStr(gudt項目Data(C_顧客).mlngInitTo)
                txt顧客To.Focus()
                mblnERR_On = True
            Else
                lng顧客Cd = CLng(Mid(txt顧客To.Text, 1, 13))
                lbl顧客NmTo.Text = fncKmf_Nm_Get(lng顧客Cd)
                ' The all-nines upper default always leaves the label blank.
                If txt顧客To.Text = "9999999999999" Then lbl顧客NmTo.Text = ""
            End If
        End If

        '入力チェック
        If CLng(Me.txt顧客From.Text) > CLng(Me.txt顧客To.Text) Then
            ' Reached when the From customer code exceeds the To code, compared as Long.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then              '開始値 < '終了値
                    Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)
                Me.txt顧客To.Focus()
                mblnERR_On = True
            End With
        Else
            Me.CntFP.mcntFPstrMsg = ""
            Me.CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt顧客To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub


    '顧客From------------------------------------------------------------------------------
    Private Sub txt顧客From_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txt顧客From.KeyDown
        If gudt項目Data(C_顧客).mintCopyFlag <> 1 Then Exit Sub
        ' For 顧客 the Home key also copies From into To.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then
            If txt顧客From.Text = vbNullString Then Exit Sub
            If txt顧客From.Text = "0" Then Exit Sub

            Me.txt顧客To.Text = Me.txt顧客From.Text
        End If
    End Sub

    ''' <summary>
    ''' Same keyed lookup as fncBumon_Nm_Get, but on gdtbDbnri; it returns "" when there is no
    ''' match.
    ''' </summary>
    Private Function fncDbnri_Nm_Get(ByVal intCd As Integer) As String
        Dim drwFound(0) As Object
        Dim drwFind As DataRow

        drwFound(0) = intCd

        drwFind = gdtbDbnri.Rows.Find(drwFound)
        If drwFind Is Nothing Then
            fncDbnri_Nm_Get = ""
        Else
            fncDbnri_Nm_Get = drwFind("NM").ToString
        End If
    End Function

    '大分類From-------------------------------------------------------------------------------
    Private Sub txt大分類From_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt大分類From.LostFocus
        'マウスクリック時の処理
        '------------------------------------------------------------------------------------
        Dim intDbnriCD As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' Same Home-terminal behaviour: the prepared code and name are used once and the flag is
        ' cleared.
        If mintHomeFlag = 1 Then 'Home端末時
            txt大分類From.Text = mstrCd
            lbl大分類NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt大分類From.NnsErrValue = True Then
        Else
            If txt大分類From.Text = vbNullString Then '項目に入力がない場合
                ' The default comes from the C_大分 row of gudt項目Data.
                txt大分類From.Text = CStr(gudt項目Data(C_大分).mlngInitFrom)
                txt大分類From.Focus()
                mblnERR_On = True
            Else
                ' Only the first four characters become the lookup code.
                intDbnriCD = CInt(Mid(txt大分類From.Text, 1, 4))
                lbl大分類NmFrom.Text = fncDbnri_Nm_Get(intDbnriCD)
                ' "0" always leaves the label blank.
                If txt大分類From.Text = "0" Then lbl大分類NmFrom.Text = ""
            End If
        End If
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        ' As in every handler, an error reported by the box itself also cancels the next LostFocus
        ' check.
        If txt大分類From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

#End Region

End Class
