' Validates and fills the from/to range inputs for three selection rows: major category, a second
' dummy item and destination store. Each text box's LostFocus handler clears mblnERR_On and
' consumes a pending Home lookup (mintHomeFlag with mstrCd and mstrNm). It then restores the
' configured default when the box is empty and looks up the name. To boxes also check that From is
' not greater than To, showing message 16,16 in footer area 5. All handlers share mblnChk_Cancel,
' which stays True after an error so the LostFocus raised by the refocus skips its checks. Combo
' boxes widen while open and write the chosen table row back into the text box.
Option Strict Off
Option Explicit On
Imports ActiveReports
Imports System.Data.OracleClient
Imports cls共通処理
Imports MT0902.ModMT0902_Main

Partial Public Class mFrmMT0902

    Inherits System.Windows.Forms.Form


#Region " パラメータ定義 "
    ''' <summary>
    ''' Groups one string per selection condition, plus a report header, two radio-button values and
    ''' a printer entry.
    ''' </summary>
    Structure XmlData
        Dim Xml名称 As String
        Dim Xmlタイトル As String
        Dim Xml日付 As String
        Dim Xml時間 As String
        Dim Xml店舗 As String
        Dim Xml大分類 As String
        Dim Xml分類 As String
        Dim Xml部門 As String
        Dim Xml仕入 As String
        Dim Xmlメーカー As String
        Dim Xmlクラス As String
        Dim Xml商品 As String
        Dim Xml担当 As String
        Dim Xml顧客 As String
        Dim Xml客層 As String
        Dim Xml酒級 As String
        Dim Xmlレジ番号 As String
        Dim Xml棚番号 As String
        Dim Xml端末番号 As String
        Dim Xml区分 As String
        Dim Xml振替区分 As String
        Dim Xml伝票番号 As String
        Dim Xml特売 As String
        Dim Xml委託 As String
        Dim Xml移動先店舗 As String
        Dim Xml年月 As String
        Dim Xml伝票日付 As String
        Dim Xml入荷日付 As String
        Dim Xml発注日付 As String
        Dim Xmlダミー1 As String
        Dim Xmlダミー2 As String
        Dim Xmlダミー3 As String
        Dim Xml帳票ヘッダー As String
        Dim Xmlラジオボタン1 As String
        Dim Xmlラジオボタン2 As String
        Dim Xmlプリンター As String

    End Structure

#End Region

#Region " 共通項目 "
    ' 毎回クリア

#End Region

#Region " 定数 "
#End Region

#Region "共通部"

    '項目

    '項目


#End Region

    '********************************************************************************
    '大分類共通
    '********************************************************************************
    Private Sub txt大分類To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt大分類To.LostFocus

        ' Cleared on entry and set by any failed check below; the end of the handler turns it into
        ' mblnChk_Cancel.
        mblnERR_On = False
        '共通
        mconCONTROL = Me.ActiveControl
        ' A pending Home lookup supplies both code and name. This path skips the empty check and
        ' name lookup but still reaches the From/To comparison at the exit label.
        If mintHomeFlag = 1 Then
            txt大分類To.Text = mstrCd
            lbl大分類NmTo.Text = mstrNm
            mintHomeFlag = 0
            GoTo txt大分類Lostfocus_Exit
        End If


        ' This early exit also skips the From/To comparison below.
        If mblnChk_Cancel Or txt大分類To.NnsErrValue Then GoTo txt大分類Lostfocus_End

        ' An emptied box is refilled with the row's default To value and keeps focus. The error
        ' flag makes the LostFocus that follows skip its checks.
        If txt大分類To.Text = vbNullString Then
            txt大分類To.Text = gudt項目Data(C_大分).mlngInitTo
            txt大分類To.Focus()
            mblnERR_On = True
        Else
            Dim intCd As Integer
            ' Only the first four characters become the lookup code, so "0012" gives 12. Text that
            ' does not start with digits makes CInt throw.
            intCd = CInt(Mid(txt大分類To.Text, 1, 4))
            lbl大分類NmTo.Text = fncDbnri_Nm_Get(intCd)
            ' A text of exactly "9999" blanks the name after the lookup, so no name is shown for
            ' that value.
            If txt大分類To.Text = "9999" Then
                lbl大分類NmTo.Text = ""
            End If
        End If

txt大分類Lostfocus_Exit:
        ' The values are compared as numbers, not strings: From "20" and To "5" gives 20 > 5, an
        ' error, where a text comparison would not flag it. An empty From box makes CLng throw.
        If CLng(txt大分類From.Text) > CLng(txt大分類To.Text) Then
            Dim objCOMMON As clsCommDB.mclsCommDB
            objCOMMON = gobjCommDB
            ' Message 16,16 is read through the shared gobjCommDB. If the read returns False, the
            ' footer keeps its previous message text but is still redrawn.
            If objCOMMON.FncGET_MSG(16, 16) = True Then
                CntFP.mcntFPstrMsg = objCOMMON.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            txt大分類To.Focus()
            mblnERR_On = True
            objCOMMON = Nothing
        Else
            ' A valid range clears any earlier range message from footer area 5.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
txt大分類Lostfocus_End:

        ' Recomputed on every exit: True after an error or when the control reports NnsErrValue,
        ' otherwise False. This way a skipped check does not carry over past the next LostFocus.
        mblnChk_Cancel = False

        If mblnERR_On Then
            mblnChk_Cancel = True                       '入力チェック時エラー
        End If

        If txt大分類To.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    Private Sub txt大分類From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt大分類From.KeyDown

        ' With the row's copy flag set to 1, Enter or Home copies From into To so that a single
        ' value is selected. An empty box or "0" is not copied.
        If gudt項目Data(C_大分).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then

                If txt大分類From.Text = vbNullString Then GoTo ProcEnd
                If txt大分類From.Text = "0" Then GoTo ProcEnd

                txt大分類To.Text = txt大分類From.Text
            End If
        End If

ProcEnd:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Both boxes and the row label share the same tag processing.
    ''' </summary>
    Private Sub txt大分類From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt大分類From.DoubleClick
        Call subタグ処理()
    End Sub
    Private Sub txt大分類To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt大分類To.DoubleClick
        Call subタグ処理()
    End Sub

    ''' <summary>
    ''' A click on the row label runs tag processing only when the row's mintToTxtFlag is not 1;
    ''' double-clicking either box always runs it.
    ''' </summary>
    Private Sub lbl大分類_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl大分類.MouseClick
        'ﾀｸﾞ処理
        If gudt項目Data(C_大分).mintToTxtFlag = 1 Then Exit Sub
        Call subタグ処理()
    End Sub

    Private Sub cbo大分類From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo大分類From.DropDown
        ' While the list is open, the box is widened to C_ComboBoxWidth at the From or To X
        ' position, placed at the row's Y plus C_CalendarY_Space, and shows at most 10 items.
        cbo大分類From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_大分).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo大分類From.MaxDropDownItems = 10
    End Sub
    Private Sub cbo大分類To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo大分類To.DropDown
        cbo大分類To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_大分).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo大分類To.MaxDropDownItems = 10
    End Sub
    Private Sub cbo大分類From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo大分類From.DropDownClosed
        ' On close, the box shrinks back to its _Min position and width. Focus moves to the To
        ' text box whether the From list or the To list closed.
        cbo大分類From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_大分).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo大分類From.Refresh()
        txt大分類To.Focus()
    End Sub
    Private Sub cbo大分類To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo大分類To.DropDownClosed
        cbo大分類To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_大分).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo大分類To.Refresh()
        txt大分類To.Focus()
    End Sub

    Private Sub cbo大分類From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo大分類From.SelectionChangeCommitted
        Dim drwSelectRow As DataRow

        ' The selected index is used directly as a row number of gdtbDbnri, so the list items must
        ' be in the table's row order.
        drwSelectRow = gdtbDbnri.Rows(cbo大分類From.SelectedIndex)
        'FROM更新
        txt大分類From.Text = Format(CInt(drwSelectRow("CD")), "###0")
        lbl大分類NmFrom.Text = drwSelectRow("NM")
        txt大分類From.Focus()

    End Sub
    Private Sub cbo大分類To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo大分類To.SelectionChangeCommitted
        Dim drwSelectRow As DataRow

        drwSelectRow = gdtbDbnri.Rows(cbo大分類To.SelectedIndex)
        'TO更新
        txt大分類To.Text = Format(CInt(drwSelectRow("CD")), "###0")
        lbl大分類NmTo.Text = drwSelectRow("NM")
        txt大分類To.Focus()
    End Sub

    Private Sub txtダミー2From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtダミー2From.LostFocus

        mblnERR_On = False
        '共通
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel Or txtダミー2From.NnsErrValue Then GoTo txtダミー2Lostfocus_Exit
        ' This row has no name lookup and no range check in its From handler; only an empty box is
        ' refilled with the default From value.
        If txtダミー2From.Text = vbNullString Then
            txtダミー2From.Text = gudt項目Data(C_ダミー2).mlngInitFrom
            txtダミー2From.Focus()
            mblnERR_On = True
            GoTo txtダミー2Lostfocus_Exit
        End If

txtダミー2Lostfocus_Exit:

        mblnChk_Cancel = False

        If mblnERR_On Then
            mblnChk_Cancel = True                       '入力チェック時エラー
        End If

        If txtダミー2From.NnsErrValue Then mblnChk_Cancel = True


    End Sub

    Private Sub txtダミー2To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtダミー2To.LostFocus

        mblnERR_On = False
        '共通
        mconCONTROL = Me.ActiveControl
        ' The exit label here follows the comparison, so a cancelled check also skips the From/To
        ' comparison.
        If mblnChk_Cancel Or txtダミー2To.NnsErrValue Then GoTo txtダミー2Lostfocus_Exit
        ' After an empty To is refilled with the default, execution still falls into the
        ' comparison below, which then uses the default value.
        If txtダミー2To.Text = vbNullString Then
            txtダミー2To.Text = gudt項目Data(C_ダミー2).mlngInitTo
            txtダミー2To.Focus()
            mblnERR_On = True
        End If

        If CLng(txtダミー2From.Text) > CLng(txtダミー2To.Text) Then
            Dim objCOMMON As clsCommDB.mclsCommDB
            objCOMMON = gobjCommDB
            If objCOMMON.FncGET_MSG(16, 16) = True Then
                CntFP.mcntFPstrMsg = objCOMMON.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            txtダミー2To.Focus()
            mblnERR_On = True
            objCOMMON = Nothing
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
txtダミー2Lostfocus_Exit:

        mblnChk_Cancel = False

        If mblnERR_On Then
            mblnChk_Cancel = True                       '入力チェック時エラー
        End If

        If txtダミー2To.NnsErrValue Then mblnChk_Cancel = True


    End Sub

    Private Sub txtダミー2From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtダミー2From.KeyDown

        If gudt項目Data(C_ダミー2).mintCopyFlag = 1 Then
            ' Only Enter copies From into To for this row; Home is not handled here.
            If e.KeyCode = Keys.Enter Then

                If txtダミー2From.Text = vbNullString Then GoTo ProcEnd
                If txtダミー2From.Text = "0" Then GoTo ProcEnd

                txtダミー2To.Text = txtダミー2From.Text
            End If
        End If

ProcEnd:
        Exit Sub
    End Sub

    '****************************************************************************
    '移動先店舗共通
    '****************************************************************************
    Private Sub txt移動先店舗From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt移動先店舗From.LostFocus

        mblnERR_On = False
        '共通
        mconCONTROL = Me.ActiveControl
        ' The Home lookup result fills code and name and jumps to the end, skipping the empty
        ' check. The From handler has no range comparison; the To handler does that.
        If mintHomeFlag = 1 Then
            txt移動先店舗From.Text = mstrCd
            lbl移動先店舗NmFrom.Text = mstrNm
            mintHomeFlag = 0
            GoTo txt移動先店舗Lostfocus_Exit
        End If

        If mblnChk_Cancel Or txt移動先店舗From.NnsErrValue Then GoTo txt移動先店舗Lostfocus_Exit

        If txt移動先店舗From.Text = vbNullString Then
            txt移動先店舗From.Text = gudt項目Data(C_移動先店舗).mlngInitFrom
            txt移動先店舗From.Focus()
            mblnERR_On = True
        Else
            Dim intCd As Integer
            ' Only the first five characters form the store code, so "00123" gives 123.
            intCd = CInt(Mid(txt移動先店舗From.Text, 1, 5))
            lbl移動先店舗NmFrom.Text = fncTenpo_Nm_Get(intCd)
            ' A text of exactly "0" blanks the name after the lookup.
            If txt移動先店舗From.Text = "0" Then
                lbl移動先店舗NmFrom.Text = ""
            End If
        End If
txt移動先店舗Lostfocus_Exit:
        mblnChk_Cancel = False
        If mblnERR_On Then
            mblnChk_Cancel = True                       '入力チェック時エラー
        End If
        If txt移動先店舗From.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    Private Sub txt移動先店舗To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt移動先店舗To.LostFocus

        mblnERR_On = False
        '共通
        mconCONTROL = Me.ActiveControl
        If mintHomeFlag = 1 Then
            txt移動先店舗To.Text = mstrCd
            lbl移動先店舗NmTo.Text = mstrNm
            mintHomeFlag = 0
            GoTo txt移動先店舗Lostfocus_Exit
        End If
        If mblnChk_Cancel Or txt移動先店舗To.NnsErrValue Then GoTo txt移動先店舗Lostfocus_End

        If txt移動先店舗To.Text = vbNullString Then
            txt移動先店舗To.Text = gudt項目Data(C_移動先店舗).mlngInitTo
            txt移動先店舗To.Focus()
            mblnERR_On = True
        Else
            Dim intCd As Integer
            intCd = CInt(Mid(txt移動先店舗To.Text, 1, 5))
            lbl移動先店舗NmTo.Text = fncTenpo_Nm_Get(intCd)
            ' A text of exactly "99999" blanks the name after the lookup.
            If txt移動先店舗To.Text = "99999" Then
                lbl移動先店舗NmTo.Text = ""
            End If
        End If

txt移動先店舗Lostfocus_Exit:
        ' Runs also after a lookup via Home, since the exit label precedes it. A cancelled check
        ' goes past it.
        If CLng(txt移動先店舗From.Text) > CLng(txt移動先店舗To.Text) Then
            Dim objCOMMON As clsCommDB.mclsCommDB
            objCOMMON = gobjCommDB
            If objCOMMON.FncGET_MSG(16, 16) = True Then
                CntFP.mcntFPstrMsg = objCOMMON.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            txt移動先店舗To.Focus()
            mblnERR_On = True
            objCOMMON = Nothing
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
txt移動先店舗Lostfocus_End:

        mblnChk_Cancel = False

        If mblnERR_On Then
            mblnChk_Cancel = True                       '入力チェック時エラー
        End If

        If txt移動先店舗To.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    Private Sub txt移動先店舗From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt移動先店舗From.KeyDown

        If gudt項目Data(C_移動先店舗).mintCopyFlag = 1 Then
            ' The same copy rule as the major-category row applies: Enter or Home copies From into
            ' To unless From is empty or "0".
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then

                If txt移動先店舗From.Text = vbNullString Then GoTo ProcEnd
                If txt移動先店舗From.Text = "0" Then GoTo ProcEnd

                txt移動先店舗To.Text = txt移動先店舗From.Text
            End If
        End If

ProcEnd:
        Exit Sub
    End Sub

    Private Sub txt移動先店舗From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt移動先店舗From.DoubleClick
        Call subタグ処理()
    End Sub
    Private Sub txt移動先店舗To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt移動先店舗To.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub lbl移動先店舗_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl移動先店舗.MouseClick
        'ﾀｸﾞ処理
        If gudt項目Data(C_移動先店舗).mintToTxtFlag = 1 Then Exit Sub
        Call subタグ処理()
    End Sub

    Private Sub cbo移動先店舗From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo移動先店舗From.DropDown
        cbo移動先店舗From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_移動先店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo移動先店舗From.MaxDropDownItems = 10
    End Sub
    Private Sub cbo移動先店舗To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo移動先店舗To.DropDown
        cbo移動先店舗To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_移動先店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo移動先店舗To.MaxDropDownItems = 10
    End Sub
    Private Sub cbo移動先店舗From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo移動先店舗From.DropDownClosed
        cbo移動先店舗From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_移動先店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo移動先店舗From.Refresh()
        ' Both the From and To lists return focus to the To text box, which triggers its LostFocus
        ' range check when the user moves on.
        txt移動先店舗To.Focus()
    End Sub
    Private Sub cbo移動先店舗To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo移動先店舗To.DropDownClosed
        cbo移動先店舗To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_移動先店舗).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo移動先店舗To.Refresh()
        txt移動先店舗To.Focus()
    End Sub

    Private Sub cbo移動先店舗From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo移動先店舗From.SelectionChangeCommitted
        Dim drwSelectRow As DataRow

        ' The selected index is used directly as a row of gdtbTenpo, so the list must follow the
        ' table's row order.
        drwSelectRow = gdtbTenpo.Rows(cbo移動先店舗From.SelectedIndex)
        'FROM更新
        txt移動先店舗From.Text = Format(CInt(drwSelectRow("CD")), "####0")
        lbl移動先店舗NmFrom.Text = drwSelectRow("NM")
        txt移動先店舗From.Focus()

    End Sub
    Private Sub cbo移動先店舗To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo移動先店舗To.SelectionChangeCommitted
        Dim drwSelectRow As DataRow

        drwSelectRow = gdtbTenpo.Rows(cbo移動先店舗To.SelectedIndex)
        'TO更新
        txt移動先店舗To.Text = Format(CInt(drwSelectRow("CD")), "####0")
        lbl移動先店舗NmTo.Text = drwSelectRow("NM")
        txt移動先店舗To.Focus()
    End Sub

End Class
