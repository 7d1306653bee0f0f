' Handles input for five paired From/To range fields on the form: slip number, arrival date, date,
' classification and category. Each LostFocus handler fills an empty box from the settings in
' gudt項目Data and checks that From is not greater than To. On failure it shows a message in the
' CntFP panel and sends focus back to the box. mblnERR_On and mblnChk_Cancel are shared by all the
' handlers: an error raised in one handler makes the next LostFocus handler skip its checks once.
' The date and classification boxes open a calendar or a drop-down list, and picked values are
' written back into the text boxes.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient

Imports cntFkeyPanel
Imports NnsTextBox
Imports cntHaedPanel
Imports cntFkeyPanel86
Imports cntHaedPanel86

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

    'ホームポジション移動・復帰フラグ

    ''ドロップダウンリストコントロート(コンボボックス）の位置とサイズ

#Region " Windows フォーム デザイナで生成されたコードです。 "

#End Region

#Region " コントロールイベント "
    ''' <summary>
    ''' Checks the upper bound of the slip-number range when the box loses focus, and also compares
    ''' it against the lower bound.
    ''' </summary>
    Private Sub txt伝票番号To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt伝票番号To.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        ' Stores the form's active control at this moment in the shared mconCONTROL field, before
        ' any Focus call below changes it.
        mconCONTROL = Me.ActiveControl
        ' Skips every check when the previous handler left the cancel flag set or the box reports
        ' an input error, so the flag state is only recomputed at the end.
        If mblnChk_Cancel = True Or txt伝票番号To.NnsErrValue Then
        Else
            ' An empty box gets the configured upper default and keeps focus. The range check
            ' below then runs against that default value.
            If txt伝票番号To.Text = Nothing Then
                txt伝票番号To.Text = CStr(gudt項目Data(C_伝票番号).mlngInitTo)
                txt伝票番号To.Focus()
                mblnERR_On = True 'エラーオン
            End If

            ' Both boxes are compared as numbers, not as text. For example, From 500 and To 100
            ' gives 500 > 100, so the range message is shown and focus returns here.
            If CLng(txt伝票番号From.Text) > CLng(txt伝票番号To.Text) Then
                With gobjCommDB
                    ' The panel text is replaced only when message 16,16 can be fetched. If the
                    ' fetch fails, whatever text the panel already held is displayed again.
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)
                txt伝票番号To.Focus()
                mblnERR_On = True 'エラーオン
            Else
                ' A valid range clears any earlier range message from the panel.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        ' The flag carries over to the next LostFocus handler that runs, making it skip its checks
        ' once. A clean pass with no input error leaves it False.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt伝票番号To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' When the copy flag is 1, pressing Enter copies From into To. An empty From or "0" is not
    ''' copied, so To keeps its own value.
    ''' </summary>
    Private Sub txt伝票番号From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt伝票番号From.KeyDown
        If gudt項目Data(C_伝票番号).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt伝票番号From.Text = Nothing Then
                ElseIf txt伝票番号From.Text = "0" Then
                Else
                    txt伝票番号To.Text = txt伝票番号From.Text
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same flow as the slip-number handlers, but the default is the start date held in
    ''' gintSTART_Date.
    ''' </summary>
    Private Sub txt入荷日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt入荷日付From.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt入荷日付From.NnsErrValue Then
        ElseIf txt入荷日付From.Text = Nothing Then
            ' Format inserts slashes into the eight-digit integer. For example, 12345678 becomes
            ' "1234/56/78".
            txt入荷日付From.Text = Format(gintSTART_Date, "0000/00/00")
            txt入荷日付From.Focus()
            mblnERR_On = True 'エラーオン
        End If

        ' This copy runs even when the checks above were skipped. It only needs From to be a valid
        ' date.
        If gudt項目Data(C_入荷日付).mintCopyFlag = 1 Then
            If IsDate(txt入荷日付From.Text) Then txt入荷日付To.Text = txt入荷日付From.Text
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt入荷日付From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Date range check. Both sides become integers once the slashes are removed, so for yyyy/MM/dd
    ''' text a later day always compares larger.
    ''' </summary>
    Private Sub txt入荷日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt入荷日付To.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt入荷日付To.NnsErrValue Then
        Else
            If txt入荷日付To.Text = Nothing Then
                txt入荷日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt入荷日付To.Focus()
                mblnERR_On = True 'エラーオン
            End If

            ' For example, "1234/05/06" becomes 12340506, which makes the comparison purely
            ' numeric.
            If CLng(Replace(txt入荷日付From.Text, "/", "")) > CLng(Replace(txt入荷日付To.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)
                txt入荷日付To.Focus()
                mblnERR_On = True 'エラーオン
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt入荷日付To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Lets the user type the date without slashes. The digits are reformatted with slashes and
    ''' copied to To only when the result is a valid date.
    ''' </summary>
    Private Sub txt入荷日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt入荷日付From.KeyDown
        If gudt項目Data(C_入荷日付).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt入荷日付From.Text = Nothing Then
                    Exit Sub
                End If
                ' CInt drops leading zeros and Format pads back to eight digits, so "12340506" and
                ' "1234/05/06" give the same text.
                If IsDate(Format(CInt(Replace(txt入荷日付From.Text, "/", "")), "0000/00/00")) = False Then
                    Exit Sub
                End If

                txt入荷日付To.Text = Format(CInt(Replace(txt入荷日付From.Text, "/", "")), "0000/00/00")

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the From calendar on the box's date. An invalid date is first replaced in the box by
    ''' the start date, so the calendar and the box agree.
    ''' </summary>
    Private Sub txt入荷日付From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt入荷日付From.DoubleClick
        If IsDate(txt入荷日付From.Text) Then
            mclMCalenderFrom.SelectionEnd = txt入荷日付From.Text
        Else
            txt入荷日付From.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderFrom.SelectionEnd = txt入荷日付From.Text
        End If
        ' subタグ処理 runs before focus moves to the calendar.
        Call subタグ処理()
        mclMCalenderFrom.Focus()
    End Sub

    Private Sub txt入荷日付To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt入荷日付To.DoubleClick
        If IsDate(txt入荷日付To.Text) Then
            mclMCalenderTo.SelectionEnd = txt入荷日付To.Text
        Else
            txt入荷日付To.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderTo.SelectionEnd = txt入荷日付To.Text
        End If
        Call subタグ処理()
        mclMCalenderTo.Focus()
    End Sub

    ''' <summary>
    ''' Clicking the label opens the From calendar unless the field is marked display-only.
    ''' </summary>
    Private Sub lbl入荷日付_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl入荷日付.MouseClick
        If gudt項目Data(C_入荷日付).mintToTxtFlag = 1 Then
            '項目が設定用フラグが１の時-->表示のみの項目
            Exit Sub
        End If
        If IsDate(txt入荷日付From.Text) Then
            mclMCalenderFrom.SelectionEnd = txt入荷日付From.Text
        Else
            ' Unlike the double-click handlers, an invalid date here only moves the calendar to
            ' the start date. The text box is left unchanged.
            mclMCalenderFrom.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
        End If
        Call subタグ処理()
        mclMCalenderFrom.Focus()
    End Sub

    ''' <summary>
    ''' Same as the arrival-date double-click, but for the date field.
    ''' </summary>
    Private Sub txt日付From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付From.DoubleClick
        If IsDate(txt日付From.Text) Then
            mclMCalenderFrom.SelectionEnd = txt日付From.Text
        Else
            txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderFrom.SelectionEnd = txt日付From.Text
        End If
        Call subタグ処理()
        mclMCalenderFrom.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the arrival-date From handler, using the date field's copy flag.
    ''' </summary>
    Private Sub txt日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付From.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt日付From.NnsErrValue Then
        ElseIf txt日付From.Text = Nothing Then
            txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
            txt日付From.Focus()
            mblnERR_On = True 'エラーオン
        End If

        If gudt項目Data(C_日付).mintCopyFlag = 1 Then
            If IsDate(txt日付From.Text) Then txt日付To.Text = txt日付From.Text
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt日付From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the To calendar. An invalid date is first replaced by the start date.
    ''' </summary>
    Private Sub txt日付To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付To.DoubleClick
        If IsDate(txt日付To.Text) Then
            mclMCalenderTo.SelectionEnd = txt日付To.Text
        Else
            txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderTo.SelectionEnd = txt日付To.Text
        End If
        Call subタグ処理()
        mclMCalenderTo.Focus()
    End Sub

    ''' <summary>
    ''' Same range check as the arrival date, applied to the date field.
    ''' </summary>
    Private Sub txt日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付To.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt日付To.NnsErrValue Then
        Else
            If txt日付To.Text = Nothing Then
                txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt日付To.Focus()
                mblnERR_On = True 'エラーオン
            End If

            If CLng(Replace(txt日付From.Text, "/", "")) > CLng(Replace(txt日付To.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)
                txt日付To.Focus()
                mblnERR_On = True 'エラーオン
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt日付To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same slash-free Enter handling as the arrival date, for the date field.
    ''' </summary>
    Private Sub txt日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt日付From.KeyDown
        If gudt項目Data(C_日付).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt日付From.Text = Nothing Then
                    Exit Sub
                End If
                If IsDate(Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")) = False Then
                    Exit Sub
                End If

                txt日付To.Text = Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Label click for the date field. The display-only rule and the calendar fallback are the same
    ''' as for the arrival-date label.
    ''' </summary>
    Private Sub lbl日付_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl日付.MouseClick
        If gudt項目Data(C_日付).mintToTxtFlag = 1 Then
            '項目が設定用フラグが１の時-->表示のみの項目
            Exit Sub
        End If

        If IsDate(txt日付From.Text) Then
            mclMCalenderFrom.SelectionEnd = txt日付From.Text
        Else
            mclMCalenderFrom.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
        End If
        Call subタグ処理()
        mclMCalenderFrom.Focus()
    End Sub

    ''' <summary>
    ''' Lower bound of the classification range. Besides filling a default, it also looks up the
    ''' classification name for the label.
    ''' </summary>
    Private Sub txt分類From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類From.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' The home-position flag takes priority over the cancel flag. The saved code and name are
        ' restored into the box and label, and the flag is cleared so the restore happens only
        ' once.
        If mintHomeFlag = 1 Then
            txt分類From.Text = mstrCd
            lbl分類NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt分類From.NnsErrValue Then
        ElseIf txt分類From.Text = Nothing Then
            txt分類From.Text = CStr(gudt項目Data(C_分類).mlngInitFrom)
            txt分類From.Focus()
            mblnERR_On = True 'エラーオン
        Else
            Dim intMyCode As Integer
            ' Only the first four characters are converted into the lookup key. For example,
            ' "12345" looks up code 1234.
            intMyCode = CInt(Mid(txt分類From.Text, 1, 4))
            lbl分類NmFrom.Text = fncBunri_Nm_Get(intMyCode)
            ' "0" marks the open lower end of the range, so its name is blanked even if a row with
            ' code 0 exists.
            If txt分類From.Text = "0" Then
                lbl分類NmFrom.Text = ""
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt分類From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Upper bound of the classification range. It uses the same restore, default and name lookup
    ''' steps as the From handler, then adds the range check.
    ''' </summary>
    Private Sub txt分類To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類To.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt分類To.Text = mstrCd
            lbl分類NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt分類To.NnsErrValue Then
            ' Jumps past the range check to the shared flag update at NO_CHECK.
            GoTo NO_CHECK
        ElseIf txt分類To.Text = Nothing Then
            txt分類To.Text = CStr(gudt項目Data(C_分類).mlngInitTo)
            txt分類To.Focus()
            mblnERR_On = True 'エラーオン
        Else
            Dim intMyCode As Integer
            intMyCode = CInt(Mid(txt分類To.Text, 1, 4))
            lbl分類NmTo.Text = fncBunri_Nm_Get(intMyCode)
            ' "9999" marks the open upper end of the range, so its name is blanked.
            If txt分類To.Text = "9999" Then
                lbl分類NmTo.Text = ""
            End If
        End If

        ' The range check runs after the checks above or the home-position restore. The cancel
        ' flag or an input error skips it.
        If CLng(txt分類From.Text) > CLng(txt分類To.Text) Then
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
            End With
            CntFP.cntsubFP_Disp(5)
            txt分類To.Focus()
            mblnERR_On = True 'エラーオン
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt分類To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If


    End Sub

    Private Sub txt分類From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt分類From.KeyDown
        If gudt項目Data(C_分類).mintCopyFlag = 1 Then
            ' The Home key also triggers the copy here, which does not happen for the other
            ' fields.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then
                If txt分類From.Text = Nothing Then
                ElseIf txt分類From.Text = "0" Then
                Else
                    txt分類To.Text = txt分類From.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking either classification box only calls subタグ処理.
    ''' </summary>
    Private Sub txt分類From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類From.DoubleClick

        Call subタグ処理()
    End Sub

    Private Sub txt分類To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類To.DoubleClick

        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' The display-only rule is the same as for the date labels.
    ''' </summary>
    Private Sub lbl分類_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl分類.MouseClick
        '項目が設定用フラグが１の時-->表示のみの項目
        If gudt項目Data(C_分類).mintToTxtFlag = 1 Then
            Exit Sub
        End If

        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' Widens the combo while its list is open. The DropDownClosed handler shrinks it back to the
    ''' _Min bounds.
    ''' </summary>
    Private Sub cbo分類From_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo分類From.DropDown
        '"分類NO"のドロップ項目のサイズを決める
        Me.cbo分類From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_分類).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        ' The open list shows 10 rows at once.
        Me.cbo分類From.MaxDropDownItems = 10
    End Sub

    Private Sub cbo分類To_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo分類To.DropDown
        '"分類NO"のドロップ項目のサイズを決める
        Me.cbo分類To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_分類).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        Me.cbo分類To.MaxDropDownItems = 10
    End Sub


    ''' <summary>
    ''' Restores the narrow bounds and repaints, then moves focus to the To box. The From combo also
    ''' sends focus there.
    ''' </summary>
    Private Sub cbo分類From_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo分類From.DropDownClosed
        Me.cbo分類From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_分類).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        Me.cbo分類From.Refresh()

        txt分類To.Focus()
    End Sub

    Private Sub cbo分類To_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo分類To.DropDownClosed
        Me.cbo分類To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_分類).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        Me.cbo分類To.Refresh()

        txt分類To.Focus()
    End Sub

    Private Sub cbo分類From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類From.SelectionChangeCommitted
        Dim drwMyselect As DataRow

        ' The selected index is used directly as a row number, so the combo items must be in the
        ' same order as the rows of gdtbBunri.
        drwMyselect = gdtbBunri.Rows(cbo分類From.SelectedIndex)

        ' "###0" writes the code with no padding. For example, code 7 becomes "7".
        txt分類From.Text = Format(CInt(drwMyselect("CD")), "###0")
        lbl分類NmFrom.Text = CStr(drwMyselect("NM"))

        txt分類From.Focus()
    End Sub

    Private Sub cbo分類To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類To.SelectionChangeCommitted
        Dim drwMyselect As DataRow

        drwMyselect = gdtbBunri.Rows(cbo分類To.SelectedIndex)

        txt分類To.Text = Format(CInt(drwMyselect("CD")), "###0")
        lbl分類NmTo.Text = CStr(drwMyselect("NM"))

        txt分類To.Focus()
    End Sub

    ''' <summary>
    ''' Category lower bound. It only fills the default; the range check is done by the To handler.
    ''' </summary>
    Private Sub txt区分From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt区分From.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt区分From.NnsErrValue Then
        ElseIf txt区分From.Text = Nothing Then
            txt区分From.Text = CStr(gudt項目Data(C_区分).mlngInitFrom)
            txt区分From.Focus()
            mblnERR_On = True 'エラーオン
        End If

        mblnChk_Cancel = False

        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If txt区分From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txt区分To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt区分To.LostFocus
        'エラーのキャンセルチェックでBackするとロックする
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt区分To.NnsErrValue Then
        Else
            If txt区分To.Text = Nothing Then
                txt区分To.Text = CStr(gudt項目Data(C_区分).mlngInitTo)
                txt区分To.Focus()
                mblnERR_On = True 'エラーオン
            End If

            ' Numeric comparison, the same as for the slip number. For example, From 3 and To 2
            ' shows the range message.
            If CLng(txt区分From.Text) > CLng(txt区分To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)
                txt区分To.Focus()
                mblnERR_On = True 'エラーオン
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If

        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txt区分To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txt区分From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt区分From.KeyDown
        If gudt項目Data(C_区分).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt区分From.Text = Nothing Then
                ElseIf txt区分From.Text = "0" Then
                Else
                    txt区分To.Text = txt区分From.Text
                End If
            End If
        End If
    End Sub

#End Region

#Region " その他のイベント "
    ''' <summary>
    ''' Looks up a classification name by primary key in gdtbBunri. Rows.Find needs the table to
    ''' have a one-column key. A missing row returns an empty string.
    ''' </summary>
    Private Function fncBunri_Nm_Get(ByVal intCd As Integer) As String
        Dim drwKey(0) As Object
        Dim drwNm As DataRow

        drwKey(0) = intCd
        drwNm = gdtbBunri.Rows.Find(drwKey)
        If drwNm Is Nothing Then
            fncBunri_Nm_Get = ""
        Else
            fncBunri_Nm_Get = drwNm("NM").ToString
        End If
    End Function

    ''' <summary>
    ''' Fetches a product name through the shared gobjSyohn object. Company, store and code go into
    ''' its data array, and the name comes back only when fnc商品_get returns True.
    ''' </summary>
    Private Function fncSyohn_Nm_Get(ByVal intTenpo As Integer, ByVal lngCd As Long) As String
        Dim blnCkCd As Boolean
        ' Replacing the array with a single new element discards whatever an earlier call left in
        ' it.
        gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}       '構造体の再定義

        With gobjSyohn.mudtSYOHN(0)
            .mintKAISYA = gintIni会社      '--会社CD
            .mintTENPO = intTenpo   '--店舗CD
            .mlngCD = lngCd         '--分類CD
            '見出しでない場合は、ＣＤの存在チェックを行う
            blnCkCd = gobjSyohn.fnc商品_get  '--SQL実行
            ' On failure an empty string is returned, so the caller cannot tell a missing code
            ' from an empty name.
            If blnCkCd = True Then
                fncSyohn_Nm_Get = .mstrNM
            Else
                fncSyohn_Nm_Get = ""
            End If
        End With

    End Function

#End Region

End Class
