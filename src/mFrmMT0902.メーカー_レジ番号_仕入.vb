' Handles entry for the maker, register number, supplier, slip date and slip number fields of the
' form, each a From and To pair of text boxes with, for the code fields, a dropdown and a name
' label. A dropdown pick copies the code and name from the row at the same index in the shared
' tables gdtbMaker, gdtbRegmf or gdtbSiire, while leaving a code box looks the name up by key in
' those tables. Leaving a box refills an empty value with its default from gudt項目Data, and leaving
' a To box compares it with From and shows message 16,16 through gobjCommDB and CntFP when From is
' larger. Each LostFocus recomputes the form-wide flag mblnChk_Cancel, which the next LostFocus
' reads first, so an error in one box suppresses the checks of the box left after it. A value
' picked through the Home flow arrives in mstrCd and mstrNm with mintHomeFlag set to 1.
Option Strict Off
Option Explicit On 

Imports System.Data.OracleClient

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region "メーカー"
    ''' <summary>
    ''' ドロップダウン（メーカー）クリック時の処理
    ''' </summary>
    Private Sub cboメーカーTo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーTo.DropDown
        ' The list is widened to full size while open, placed at the maker row's Y position plus
        ' C_CalendarY_Space; the DropDownClosed handlers shrink it back to the _Min width.
        Call cboメーカーTo.SetBounds(C_ComboBoxX_To, gudt項目Data(C_メーカー).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cboメーカーTo.MaxDropDownItems = 10
    End Sub
    ''' <summary>
    ''' メーカーFrom ドロップダウンクローズ時の処理
    ''' </summary>
    Private Sub cboメーカーFrom_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーFrom.DropDownClosed
        ' After the list closes, the combo returns to its narrow size and focus moves to the To
        ' text box, so the upper bound is entered next.
        Call cboメーカーFrom.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_メーカー).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cboメーカーFrom.Refresh()
        txtメーカーTo.Focus()
    End Sub
    ''' <summary>
    ''' メーカーTo ドロップダウンクローズ時の処理
    ''' </summary>
    Private Sub cboメーカーTo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーTo.DropDownClosed
        ' The To combo is narrowed the same way, and focus stays on the To text box.
        Call cboメーカーTo.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_メーカー).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cboメーカーTo.Refresh()
        txtメーカーTo.Focus()
    End Sub
    ''' <summary>
    ''' EV:メーカーコンボボックス選択事項変更時 処理(From)
    ''' </summary>
    Private Sub cboメーカーFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーFrom.SelectionChangeCommitted
        Dim mdrowChange As DataRow

        ' SelectedIndex is used directly as a row index into gdtbMaker, so the combo's items must
        ' be in the same order and count as the table's rows.
        mdrowChange = gdtbMaker.Rows(cboメーカーFrom.SelectedIndex)
        ' "###0" writes the code with no leading zeros or separators, e.g. CD 0 gives "0" and CD
        ' 1234 gives "1234".
        txtメーカーFrom.Text = Format(CInt(mdrowChange("CD")), "###0")
        lblメーカーNmFrom.Text = CStr(mdrowChange("NM"))

        ' Focus goes back to the From box, so the value is checked by the box's own handlers when
        ' the user moves on.
        txtメーカーFrom.Focus()
    End Sub
    ''' <summary>
    ''' EV:メーカーコンボボックス選択事項変更時 処理(To)
    ''' </summary>
    Private Sub cboメーカーTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーTo.SelectionChangeCommitted
        Dim mdrowChange As DataRow

        ' Same index-to-row rule as the From combo, applied to the To pair.
        mdrowChange = gdtbMaker.Rows(cboメーカーTo.SelectedIndex)
        txtメーカーTo.Text = Format(CInt(mdrowChange("CD")), "###0")
        lblメーカーNmTo.Text = CStr(mdrowChange("NM"))

        txtメーカーTo.Focus()
    End Sub
#End Region

#Region "レジ番号"
    ''' <summary>
    ''' レジ番号Formから名称を取得(共通コンボボックス使用時)
    ''' </summary>
    Private Function fncRegmf_Nm_Get(ByVal intTenpo As Integer, ByVal intCd As Integer) As String

        ' DataRowCollection.Find takes one key value per primary key column, so gdtbRegmf must
        ' have a two-column primary key in the order store code, register code.
        Dim kys As Object() = New Object(1) {}
        Dim drwFind As DataRow
        kys(0) = intTenpo
        kys(1) = intCd
        drwFind = gdtbRegmf.Rows.Find(kys)

        ' An unknown store and register pair yields an empty name rather than an error, which the
        ' callers use to blank the label.
        If drwFind Is Nothing Then
            fncRegmf_Nm_Get = ""
        Else
            fncRegmf_Nm_Get = drwFind("NM").ToString
        End If
    End Function
    ''' <summary>
    ''' レジ番号 フォーカス離脱時の処理(From)
    ''' </summary>
    Private Sub txtレジ番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtレジ番号From.LostFocus
        Dim mintTEMPTO As Integer
        Dim mintTenpoTemp As Integer

        ' The error flag is cleared on every exit and set below only when this handler sends focus
        ' back to the box.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' In the Home flow the code and name were chosen elsewhere and are shown as they are, with
        ' no check; clearing the flag makes the next exit take the normal path.
        If mintHomeFlag = 1 Then
            '選択された値、テキストに表示
            txtレジ番号From.Text = mstrCd
            lblレジ番号NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            ' Nothing is checked when the previous exit ended in an error or the box itself
            ' reports an input error through NnsErrValue.
            If mblnChk_Cancel = True Or Me.txtレジ番号From.NnsErrValue = True Then

            ElseIf txtレジ番号From.Text = "" Then
                ' An empty box gets the default from mlngInitFrom and focus back; mblnERR_On then
                ' makes the next LostFocus skip its checks.
                txtレジ番号From.Text = gudt項目Data(C_レジ番号).mlngInitFrom
                Call txtレジ番号From.Focus()
                mblnERR_On = True

            Else
                ' A register name is looked up only when the store item's mintFlag is 1; otherwise
                ' the label keeps whatever it showed before.
                If gudt項目Data(C_店舗).mintFlag = 1 Then
                    '店舗が1件のレジ番号指定

                    If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                        '店舗を範囲指定
                        If txt店舗From.Text = txt店舗To.Text Then
                            ' Register codes are keyed by store, so with a store range a name is
                            ' shown only when From and To hold the same store; e.g. stores 101 to
                            ' 101 look up (101, code), while 101 to 102 blank the label. Mid keeps
                            ' at most the first five characters of the store text and four of the
                            ' register text.
                            mintTenpoTemp = CInt(Mid(txt店舗From.Text, 1, 5))
                            mintTEMPTO = CInt(Mid(txtレジ番号From.Text, 1, 4))
                            lblレジ番号NmFrom.Text = fncRegmf_Nm_Get(mintTenpoTemp, mintTEMPTO)
                            ' The text "0" always leaves the label blank, even if a row with that
                            ' code exists.
                            If txtレジ番号From.Text = "0" Then
                                lblレジ番号NmFrom.Text = ""
                            End If
                        Else
                            lblレジ番号NmFrom.Text = ""
                        End If
                    Else
                        ' With a single store box, only txt店舗From supplies the store part of the
                        ' key.
                        mintTenpoTemp = CInt(Mid(txt店舗From.Text, 1, 5))
                        mintTEMPTO = CInt(Mid(txtレジ番号From.Text, 1, 4))
                        lblレジ番号NmFrom.Text = fncRegmf_Nm_Get(mintTenpoTemp, mintTEMPTO)
                        If txtレジ番号From.Text = "0" Then
                            lblレジ番号NmFrom.Text = ""
                        End If
                    End If
                End If
            End If
        End If

        ' mblnChk_Cancel ends true when this exit refocused the box or the box reports
        ' NnsErrValue; the next LostFocus on the form reads it before doing anything else.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txtレジ番号From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If


    End Sub
    ''' <summary>
    ''' レジ番号 フォーカス離脱時の処理(To)
    ''' </summary>
    Private Sub txtレジ番号To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtレジ番号To.LostFocus
        Dim mintTEMPTO As Integer
        Dim mintTenpoTemp As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            '選択された値、テキストに表示
            txtレジ番号To.Text = mstrCd
            lblレジ番号NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else

            ' A cancelled or erroneous exit jumps past the From/To comparison as well, whereas an
            ' empty box is refilled and still compared below.
            If mblnChk_Cancel = True Or Me.txtレジ番号To.NnsErrValue = True Then
                GoTo NO_CHECK
            ElseIf txtレジ番号To.Text = "" Then
                ' The refilled mlngInitTo value is compared with From in the same exit.
                txtレジ番号To.Text = gudt項目Data(C_レジ番号).mlngInitTo
                Call txtレジ番号To.Focus()
                mblnERR_On = True
            Else
                If gudt項目Data(C_店舗).mintFlag = 1 Then
                    '店舗が1件のレジ番号指定

                    If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                        '店舗を範囲指定
                        If txt店舗From.Text = txt店舗To.Text Then
                            mintTenpoTemp = CInt(Mid(txt店舗From.Text, 1, 5))
                            mintTEMPTO = CInt(Mid(txtレジ番号To.Text, 1, 4))
                            lblレジ番号NmTo.Text = fncRegmf_Nm_Get(mintTenpoTemp, mintTEMPTO)
                            ' The text "9999" leaves the label blank, as "0" does on the From
                            ' side.
                            If txtレジ番号To.Text = "9999" Then
                                lblレジ番号NmTo.Text = ""
                            End If
                        Else
                            lblレジ番号NmTo.Text = ""
                        End If
                    Else
                        mintTenpoTemp = CInt(Mid(txt店舗From.Text, 1, 5))
                        mintTEMPTO = CInt(Mid(txtレジ番号To.Text, 1, 4))
                        lblレジ番号NmTo.Text = fncRegmf_Nm_Get(mintTenpoTemp, mintTEMPTO)
                        If txtレジ番号To.Text = "9999" Then
                            lblレジ番号NmTo.Text = ""
                        End If
                    End If
                End If
            End If
        End If

        ' This runs on every exit from To that was checked or set from Home. It compares numbers,
        ' not text: From "10" and To "9" give 10 > 9 and raise the warning, where a text comparison
        ' would pass them.
        If CLng(txtレジ番号From.Text) > CLng(txtレジ番号To.Text) Then
            With gobjCommDB
                ' The message text is replaced only when FncGET_MSG returns True; otherwise CntFP
                ' shows whatever mcntFPstrMsg already held.
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(5)
                txtレジ番号To.Focus()
                mblnERR_On = True
            End With
        Else
            ' When the range is in order the message is cleared and redisplayed, removing a
            ' warning left by an earlier exit.
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        ' Same recomputation as the From handler, also reached through the NO_CHECK jump.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txtレジ番号To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' KeyDownイベント処理（ｺｰﾄﾞテキスト使用）
    ''' </summary>
    Private Sub txtレジ番号From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtレジ番号From.KeyDown
        ' With the copy flag on, Enter or Home copies From into To before focus leaves, so a
        ' single value is entered as a one-value range.
        If gudt項目Data(C_レジ番号).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter _
            Or e.KeyCode = System.Windows.Forms.Keys.Home Then
                ' An empty From or the text "0" is not copied, and To keeps its current value.
                If txtレジ番号From.Text = "" Then
                    Exit Sub
                End If
                If txtレジ番号From.Text = "0" Then
                    Exit Sub
                End If

                '範囲指定から単一指定に変わる時にLostFocusでエラーとなるため、ここでコピーする。
                txtレジ番号To.Text = txtレジ番号From.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoubleClickイベント処理(ｺｰﾄﾞテキスト使用)
    ''' </summary>
    Private Sub txtレジ番号From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtレジ番号From.DoubleClick
        Call subタグ処理()
    End Sub
    ''' <summary>
    ''' DoubleClickイベント処理(ｺｰﾄﾞテキスト使用)
    ''' </summary>
    Private Sub txtレジ番号To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtレジ番号To.DoubleClick
        Call subタグ処理()
    End Sub
    ''' <summary>
    ''' MouseClickイベント処理 
    ''' </summary>
    Private Sub lblレジ番号_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblレジ番号.MouseClick
        ' The label opens the selection only when mintToTxtFlag is not 1; otherwise
        ' double-clicking a box is the way in.
        If gudt項目Data(C_レジ番号).mintToTxtFlag <> 1 Then
            Call subタグ処理()
        End If
    End Sub
    ''' <summary>
    ''' DropDownイベント（共通コンボボックス処理）
    ''' </summary>
    Private Sub cboレジ番号From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboレジ番号From.DropDown
        ' The From list opens at C_ComboBoxX_From and the To list at C_ComboBoxX_To, both at full
        ' width on the register row.
        Call cboレジ番号From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_レジ番号).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        ' MaxDropDownItems sets how many items the open list shows at once.
        cboレジ番号From.MaxDropDownItems = 10
    End Sub
    ''' <summary>
    ''' DropDownイベント（共通コンボボックス処理）
    ''' </summary>
    Private Sub cboレジ番号To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboレジ番号To.DropDown
        Call cboレジ番号To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_レジ番号).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cboレジ番号To.MaxDropDownItems = 10
    End Sub
    ''' <summary>初期値に戻す()
    ''' DropDownClosedイベント
    ''' </summary>
    Private Sub cboレジ番号From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboレジ番号From.DropDownClosed
        Call cboレジ番号From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_レジ番号).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cboレジ番号From.Refresh()
        ' Closing the From list moves focus to the To text box, as for the maker combos.
        txtレジ番号To.Focus()
    End Sub
    ''' <summary>初期値に戻す()
    ''' DropDownClosedイベント
    ''' </summary>
    Private Sub cboレジ番号To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboレジ番号To.DropDownClosed
        Call cboレジ番号To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_レジ番号).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cboレジ番号To.Refresh()
        txtレジ番号To.Focus()
    End Sub
    ''' <summary>SelectionChangeCommittedイベント(FromTo共通)
    ''' </summary>
    Private Sub cboレジ番号From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboレジ番号From.SelectionChangeCommitted
        Dim mdrowChange As DataRow
        ' SelectedIndex is a row index into gdtbRegmf, so the combo items must follow the table's
        ' row order; NM is assigned without CStr, relying on Option Strict Off to convert it.
        mdrowChange = gdtbRegmf.Rows(cboレジ番号From.SelectedIndex)
        txtレジ番号From.Text = Format(CInt(mdrowChange("CD")), "###0")
        lblレジ番号NmFrom.Text = mdrowChange("NM")
        txtレジ番号From.Focus()
    End Sub
    ''' <summary>SelectionChangeCommittedイベント(FromTo共通)
    ''' </summary>
    Private Sub cboレジ番号To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboレジ番号To.SelectionChangeCommitted
        Dim mdrowChange As DataRow
        ' Same row-index rule as the From combo, applied to the To pair.
        mdrowChange = gdtbRegmf.Rows(cboレジ番号To.SelectedIndex)
        txtレジ番号To.Text = Format(CInt(mdrowChange("CD")), "###0")
        lblレジ番号NmTo.Text = mdrowChange("NM")
        txtレジ番号To.Focus()
    End Sub

#End Region

#Region "仕入先"
    ''' <summary>
    ''' 仕入先から名称を取得(共通コンボボックス使用時)
    ''' </summary>
    Private Function fncSiire_Nm_Get(ByVal intCd As Integer) As String
        ' A one-element key array, so gdtbSiire must have a single-column primary key on the
        ' supplier code.
        Dim kys As Object() = New Object(0) {}
        Dim drwFind As DataRow
        kys(0) = intCd
        drwFind = gdtbSiire.Rows.Find(kys)
        ' An unknown code gives an empty name, which blanks the label.
        If drwFind Is Nothing Then
            fncSiire_Nm_Get = ""
        Else
            fncSiire_Nm_Get = drwFind("NM").ToString
        End If
    End Function
    ''' <summary>
    ''' 仕入先 フォーカス離脱時の処理(From)
    ''' </summary>
    Private Sub txt仕入From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入From.LostFocus
        Dim mintTEMPTO As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            '選択された値、テキストに表示
            txt仕入From.Text = mstrCd
            lbl仕入NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            ' Same skip rule as for the register boxes, but supplier names do not depend on the
            ' store fields.
            If mblnChk_Cancel = True Or Me.txt仕入From.NnsErrValue = True Then

            ElseIf txt仕入From.Text = "" Then
                ' An empty box gets mlngInitFrom and focus back, and the error flag suppresses the
                ' next exit's checks.
                txt仕入From.Text = gudt項目Data(C_仕入).mlngInitFrom
                Call txt仕入From.Focus()
                mblnERR_On = True

            Else
                ' Mid keeps at most the first six characters, e.g. "123456" gives 123456 as the
                ' lookup key.
                mintTEMPTO = CInt(Mid(txt仕入From.Text, 1, 6))
                lbl仕入NmFrom.Text = fncSiire_Nm_Get(mintTEMPTO)
                ' The text "0" always leaves the supplier label blank.
                If txt仕入From.Text = "0" Then
                    lbl仕入NmFrom.Text = ""
                End If
            End If
        End If

        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txt仕入From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' 仕入先 フォーカス離脱時の処理(To)
    ''' </summary>
    Private Sub txt仕入To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入To.LostFocus
        Dim mintTEMPTO As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            '選択された値、テキストに表示
            txt仕入To.Text = mstrCd
            lbl仕入NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else

            ' Cancelled or erroneous exits skip the comparison with From as well.
            If mblnChk_Cancel = True Or Me.txt仕入To.NnsErrValue = True Then
                GoTo NO_CHECK
            ElseIf txt仕入To.Text = "" Then
                txt仕入To.Text = gudt項目Data(C_仕入).mlngInitTo
                Call txt仕入To.Focus()
                mblnERR_On = True
            Else
                mintTEMPTO = CInt(Mid(txt仕入To.Text, 1, 6))
                lbl仕入NmTo.Text = fncSiire_Nm_Get(mintTEMPTO)
                ' The text "999999" leaves the label blank, as "0" does on the From side.
                If txt仕入To.Text = "999999" Then
                    lbl仕入NmTo.Text = ""
                End If
            End If
        End If

        ' Compared as numbers, so From "20" and To "3" raise the warning and send focus back to
        ' To.
        If CLng(txt仕入From.Text) > CLng(txt仕入To.Text) Then
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                Call CntFP.cntsubFP_Disp(5)
                txt仕入To.Focus()
                mblnERR_On = True
            End With
        Else
            CntFP.mcntFPstrMsg = ""
            Call CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        ' Same recomputation of mblnChk_Cancel as the other To handlers.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txt仕入To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' KeyDownイベント処理（ｺｰﾄﾞテキスト使用）
    ''' </summary>
    Private Sub txt仕入From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt仕入From.KeyDown
        ' With the copy flag on, Enter or Home copies From into To unless From is empty or "0".
        If gudt項目Data(C_仕入).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter _
            Or e.KeyCode = System.Windows.Forms.Keys.Home Then
                If txt仕入From.Text = "" Then
                    Exit Sub
                End If
                If txt仕入From.Text = "0" Then
                    Exit Sub
                End If

                '範囲指定から単一指定に変わる時にLostFocusでエラーとなるため、ここでコピーする。
                txt仕入To.Text = txt仕入From.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoubleClickイベント処理(ｺｰﾄﾞテキスト使用)
    ''' </summary>
    Private Sub txt仕入From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入From.DoubleClick
        Call subタグ処理()
    End Sub
    ''' <summary>
    ''' DoubleClickイベント処理(ｺｰﾄﾞテキスト使用)
    ''' </summary>
    Private Sub txt仕入To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt仕入To.DoubleClick
        Call subタグ処理()
    End Sub
    ''' <summary>
    ''' MouseClickイベント処理 
    ''' </summary>
    Private Sub lbl仕入_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl仕入.MouseClick
        If gudt項目Data(C_仕入).mintToTxtFlag <> 1 Then
            Call subタグ処理()
        End If
    End Sub
    ''' <summary>
    ''' DropDownイベント（共通コンボボックス処理）
    ''' </summary>
    Private Sub cbo仕入From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入From.DropDown
        Call cbo仕入From.SetBounds(C_ComboBoxX_From, gudt項目Data(C_仕入).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo仕入From.MaxDropDownItems = 10
    End Sub
    ''' <summary>
    ''' DropDownイベント（共通コンボボックス処理）
    ''' </summary>
    Private Sub cbo仕入To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入To.DropDown
        Call cbo仕入To.SetBounds(C_ComboBoxX_To, gudt項目Data(C_仕入).mintPosY + C_CalendarY_Space, C_ComboBoxWidth, C_ComboBoxHeight)
        cbo仕入To.MaxDropDownItems = 10
    End Sub
    ''' <summary>初期値に戻す()
    ''' DropDownClosedイベント
    ''' </summary>
    Private Sub cbo仕入From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入From.DropDownClosed
        Call cbo仕入From.SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_仕入).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo仕入From.Refresh()
        txt仕入To.Focus()
    End Sub
    ''' <summary>初期値に戻す()
    ''' DropDownClosedイベント
    ''' </summary>
    Private Sub cbo仕入To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入To.DropDownClosed
        Call cbo仕入To.SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_仕入).mintPosY + C_CalendarY_Space, C_ComboBoxWidth_Min, C_ComboBoxHeight)
        cbo仕入To.Refresh()
        txt仕入To.Focus()
    End Sub
    ''' <summary>SelectionChangeCommittedイベント(FromTo共通)
    ''' </summary>
    Private Sub cbo仕入From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入From.SelectionChangeCommitted

        Dim mdrowChange As DataRow
        mdrowChange = gdtbSiire.Rows(cbo仕入From.SelectedIndex)
        ' "#####0" writes the supplier code without leading zeros, e.g. CD 42 gives "42".
        txt仕入From.Text = Format(CInt(mdrowChange("CD")), "#####0")
        lbl仕入NmFrom.Text = mdrowChange("NM")
        txt仕入From.Focus()
    End Sub
    ''' <summary>SelectionChangeCommittedイベント(FromTo共通)
    ''' </summary>
    Private Sub cbo仕入To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入To.SelectionChangeCommitted

        Dim mdrowChange As DataRow
        ' Same row-index rule as the From combo, applied to gdtbSiire for the To pair.
        mdrowChange = gdtbSiire.Rows(cbo仕入To.SelectedIndex)
        txt仕入To.Text = Format(CInt(mdrowChange("CD")), "#####0")
        lbl仕入NmTo.Text = mdrowChange("NM")
        txt仕入To.Focus()
    End Sub
#End Region

#Region "伝票日付"
    ''' <summary>
    ''' 伝票日付 フォーカス離脱時の処理(From)
    ''' </summary>
    Private Sub txt伝票日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt伝票日付From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        ' Nothing is checked after an earlier error or when the box reports NnsErrValue.
        If mblnChk_Cancel = True Or Me.txt伝票日付From.NnsErrValue = True Then

        ElseIf txt伝票日付From.Text = "" Then
            ' gintSTART_Date is formatted as an eight-digit number with slashes, e.g. 12345678
            ' gives "1234/56/78".
            txt伝票日付From.Text = Format(gintSTART_Date, "0000/00/00")
            Call txt伝票日付From.Focus()
            mblnERR_On = True

        End If
        ' The copy runs on every exit, including cancelled ones, whenever the copy flag is 1 and
        ' From holds a valid date.
        If gudt項目Data(C_伝票日付).mintCopyFlag = 1 Then
            If IsDate(txt伝票日付From.Text) Then
                txt伝票日付To.Text = txt伝票日付From.Text
            End If
        End If
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txt伝票日付From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' 伝票日付 フォーカス離脱時の処理(To)
    ''' </summary>
    Private Sub txt伝票日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt伝票日付To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        ' Unlike the code fields, the date To handler runs its comparison in the same branch as
        ' the empty-box refill.
        If mblnChk_Cancel = True Or Me.txt伝票日付To.NnsErrValue = True Then

        Else

            ' An empty To is filled with the start date and the refilled value is compared with
            ' From below.
            If txt伝票日付To.Text = "" Then
                txt伝票日付To.Text = Format(gintSTART_Date, "0000/00/00")
                Call txt伝票日付To.Focus()
                mblnERR_On = True
            End If

            ' Slashes are removed so the dates compare as eight-digit numbers, e.g. "1234/05/06"
            ' becomes 12340506; the order is right only when both values are zero-padded to that
            ' form.
            If CLng(Replace(txt伝票日付From.Text, "/", "")) > CLng(Replace(txt伝票日付To.Text, "/", "")) Then

                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If

                    Call CntFP.cntsubFP_Disp(5)
                    txt伝票日付To.Focus()
                    mblnERR_On = True

                End With
            Else
                ' An in-order range clears any earlier warning from the message area.
                CntFP.mcntFPstrMsg = ""
                Call CntFP.cntsubFP_Disp(5)
            End If
        End If

        ' mblnChk_Cancel ends true after a refill, a range error or an input error in the box.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txt伝票日付To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' KeyDownイベント処理（ｺｰﾄﾞテキスト使用）
    ''' </summary>
    Private Sub txt伝票日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt伝票日付From.KeyDown
        If gudt項目Data(C_伝票日付).mintCopyFlag = 1 Then
            ' Only Enter copies the date; Home does not, unlike the code fields.
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt伝票日付From.Text = "" Then
                    Exit Sub
                End If
                ' Slashes are removed and the digits reformatted, so "12340506" typed without
                ' slashes is copied as "1234/05/06" when that is a valid date; an invalid result
                ' is not copied.
                If IsDate(Format(CInt(Replace(txt伝票日付From.Text, "/", "")), "0000/00/00")) Then
                    txt伝票日付To.Text = Format(CInt(Replace(txt伝票日付From.Text, "/", "")), "0000/00/00")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' DoubleClickイベント処理(ｺｰﾄﾞテキスト使用)
    ''' </summary>
    Private Sub txt伝票日付From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt伝票日付From.DoubleClick
        ' The From calendar is seeded from the box, and an invalid box is first overwritten with
        ' the start date so the calendar and text agree.
        If IsDate(txt伝票日付From.Text) Then
            mclMCalenderFrom.SelectionEnd = CDate(txt伝票日付From.Text)
        Else
            txt伝票日付From.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderFrom.SelectionEnd = CDate(txt伝票日付From.Text)
        End If

        ' subタグ処理 runs after the calendar is seeded, and focus then moves to the calendar.
        Call subタグ処理()
        mclMCalenderFrom.Focus()
    End Sub
    ''' <summary>
    ''' DoubleClickイベント処理(ｺｰﾄﾞテキスト使用)
    ''' </summary>
    Private Sub txt伝票日付To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt伝票日付To.DoubleClick

        ' Same seeding for the To calendar, overwriting an invalid To box with the start date.
        If IsDate(txt伝票日付To.Text) Then
            mclMCalenderTo.SelectionEnd = CDate(txt伝票日付To.Text)
        Else
            txt伝票日付To.Text = Format(gintSTART_Date, "0000/00/00")
            mclMCalenderTo.SelectionEnd = CDate(txt伝票日付To.Text)
        End If

        Call subタグ処理()
        mclMCalenderTo.Focus()
    End Sub
    ''' <summary>
    ''' MouseClickイベント処理 
    ''' </summary>
    Private Sub lbl伝票日付_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl伝票日付.MouseClick
        If gudt項目Data(C_伝票日付).mintToTxtFlag <> 1 Then
            ' The label path seeds only the From calendar and, unlike the double-click path,
            ' leaves invalid box text as it is.
            If IsDate(txt伝票日付From.Text) Then
                mclMCalenderFrom.SelectionEnd = CDate(txt伝票日付From.Text)
            Else
                mclMCalenderFrom.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
            End If

            Call subタグ処理()
            mclMCalenderFrom.Focus()
        End If
    End Sub
#End Region

#Region "伝票番号"
    ''' <summary>
    ''' 伝票番号 フォーカス離脱時の処理(From)
    ''' </summary>
    Private Sub txt伝票番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt伝票番号From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        ' Only the empty-box refill is done here; slip numbers have no name lookup and no range
        ' comparison in this code.
        If mblnChk_Cancel = True Or Me.txt伝票番号From.NnsErrValue = True Then

        ElseIf txt伝票番号From.Text = "" Then
            ' An empty box gets mlngInitFrom and focus back, and the error flag makes the next
            ' exit skip its checks.
            txt伝票番号From.Text = gudt項目Data(C_伝票番号).mlngInitFrom
            Call txt伝票番号From.Focus()
            mblnERR_On = True
        End If

        ' Same recomputation of mblnChk_Cancel as the other LostFocus handlers.
        mblnChk_Cancel = False
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If

        If Me.txt伝票番号From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub
#End Region

   
End Class
