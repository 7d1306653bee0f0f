' Validates and fills the From/To text box pairs of a range-entry form as focus leaves each box. A
' blank box is refilled with a configured initial value, and From is checked against To as
' numbers, with the message shown through CntFP. The handlers share form-level state.
' mblnChk_Cancel, set at the end of one LostFocus handler, makes the next handler skip its checks.
' mintHomeFlag, together with mstrCd and mstrNm, lets a pending pick replace the typed code and
' name. Switches in gudt項目Data decide name lookup, use of the To box and Enter-copying, and
' year-month entry also fills txt日付From/To through gobjSystm and g日付管理.
#Region " ｲﾝﾎﾟｰﾄ "

Imports System.Data.SqlClient
Imports System.Data.OracleClient

#End Region

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region " 変数定義 "

    'メンバー変数の宣言
#End Region

#Region "項目名称定義 ##ITM"
    '項目テーブルに定義する項目名称の定数定義
#End Region

#Region " コントロール "

#End Region

    ''' <summary>
    ''' The steps run in a fixed order: Home pick, cancel or drop-down skip, blank refill, then name
    ''' lookup. Every path ends at GOTO_WORK, which recomputes mblnChk_Cancel for the next control's
    ''' handler.
    ''' </summary>
    Private Sub txt商品From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品From.LostFocus
        mblnERR_On = False
        ' Stores whatever Me.ActiveControl returns at this moment in the shared mconCONTROL, which
        ' each LostFocus handler overwrites.
        mconCONTROL = Me.ActiveControl
        ' mintHomeFlag = 1 means a code and name are waiting in mstrCd and mstrNm. They replace
        ' the typed text, the flag is cleared so it is used only once, and all checks are skipped.
        If mintHomeFlag = 1 Then
            Me.txt商品From.Text = Me.mstrCd
            lbl商品NmFrom.Text = Me.mstrNm
            mintHomeFlag = 0
            GoTo GOTO_WORK
        End If

        If mblnChk_Cancel Or txt商品From.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
            GoTo GOTO_WORK
        End If

        ' A blank box is refilled with the item's mlngInitFrom and focus is pulled back.
        ' mblnERR_On then makes GOTO_WORK raise mblnChk_Cancel, so the handler of the control
        ' focus was moving to skips its checks.
        If Me.txt商品From.Text = Nothing Then
            Me.txt商品From.Text = gudt項目Data(C_商品).mlngInitFrom
            Me.txt商品From.Focus()
            mblnERR_On = True
            GoTo GOTO_WORK
        End If

        '値があった場合の処理
        If gudt項目Data(C_商品).mintFlag = 1 Then
            Dim mintWorkCd_店 As Integer
            Dim mlngWorkCd_商品 As Long

            ' While the To store box is in use, a name is looked up only when both store boxes
            ' hold the same text. Otherwise lbl商品NmFrom keeps its previous text.
            If gudt項目Data(C_商品).mintToTxtFlag = 1 Then
                '翌項目あり
                If Me.txt店舗From.Text = Me.txt店舗To.Text Then
                    ' Mid keeps the first 5 characters and the assignment converts them to
                    ' Integer, e.g. "1234567" becomes 12345. The product code keeps up to 13
                    ' characters as a Long, and non-numeric text makes either conversion throw.
                    mintWorkCd_店 = Mid(Me.txt店舗From.Text, 1, 5)
                    mlngWorkCd_商品 = Mid(Me.txt商品From.Text, 1, 13)
                    lbl商品NmFrom.Text = fncSyohn_Nm_Get(mintWorkCd_店, mlngWorkCd_商品)
                    ' Checked after the lookup, so it overrides whatever name fncSyohn_Nm_Get
                    ' returned.
                    If Me.txt商品From.Text = "0" Then lbl商品NmFrom.Text = ""
                End If
            Else
                '翌項目なし
                mintWorkCd_店 = Mid(Me.txt店舗From.Text, 1, 5)
                mlngWorkCd_商品 = Mid(Me.txt商品From.Text, 1, 13)
                lbl商品NmFrom.Text = fncSyohn_Nm_Get(mintWorkCd_店, mlngWorkCd_商品)
                If Me.txt商品From.Text = "0" Then lbl商品NmFrom.Text = ""
            End If
        End If

GOTO_WORK:
        ' Assigning Nothing to the Boolean sets it False. It is raised again only for an error in
        ' this handler or an open drop-down, so a cancel lasts for one following LostFocus.
        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt商品From.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    ''' <summary>
    ''' Same flow as txt商品From_LostFocus with a From/To order check added. The Home and blank paths
    ''' jump to GOTO_CHECK so that check still runs after them.
    ''' </summary>
    Private Sub txt商品To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mintHomeFlag = 1 Then
            Me.txt商品To.Text = Me.mstrCd
            lbl商品NmTo.Text = Me.mstrNm
            mintHomeFlag = 0
            GoTo GOTO_CHECK
        End If

        If mblnChk_Cancel Or txt商品To.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
            GoTo GOTO_WORK
        End If

        If Me.txt商品To.Text = Nothing Then
            Me.txt商品To.Text = gudt項目Data(C_商品).mlngInitTo
            Me.txt商品To.Focus()
            mblnERR_On = True
            GoTo GOTO_CHECK
        End If

        '値があった場合の処理
        If gudt項目Data(C_商品).mintFlag = 1 Then
            Dim mintWorkCd_店 As Integer
            Dim mlngWorkCd_商品 As Long

            If gudt項目Data(C_商品).mintToTxtFlag = 1 Then
                '翌項目あり
                If Me.txt店舗From.Text = Me.txt店舗To.Text Then
                    mintWorkCd_店 = Mid(Me.txt店舗To.Text, 1, 5)
                    mlngWorkCd_商品 = Mid(Me.txt商品To.Text, 1, 13)
                    lbl商品NmTo.Text = fncSyohn_Nm_Get(mintWorkCd_店, mlngWorkCd_商品)
                    ' As in the From box, this test follows the lookup, so for this exact text the
                    ' label ends up empty whatever name was returned.
                    If Me.txt商品To.Text = "9999999999999" Then lbl商品NmTo.Text = ""
                End If
            Else
                '翌項目なし
                mintWorkCd_店 = Mid(Me.txt店舗To.Text, 1, 5)
                mlngWorkCd_商品 = Mid(Me.txt商品To.Text, 1, 13)
                lbl商品NmTo.Text = fncSyohn_Nm_Get(mintWorkCd_店, mlngWorkCd_商品)
                If Me.txt商品To.Text = "9999999999999" Then lbl商品NmTo.Text = ""
            End If
        End If

GOTO_CHECK:
        ' The order check runs after the Home jump too; the cancel jump goes past it. The values
        ' are compared as numbers, not strings, so "9" versus "10" passes, where a string
        ' comparison would report them out of order.
        If CLng(Me.txt商品From.Text) > CLng(Me.txt商品To.Text) Then
            With gobjCommDB
                ' Message 16,16 is fetched from gobjCommDB. If the fetch returns False,
                ' cntsubFP_Disp(5) shows whatever mcntFPstrMsg already held.
                If .FncGET_MSG(16, 16) = True Then
                    Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                Me.CntFP.cntsubFP_Disp(5)

                ' Focus returns to the To box, and the error flag makes the next handler skip, so
                ' the range must be corrected here.
                Me.txt商品To.Focus()
                mblnERR_On = True
            End With

        Else
            ' A valid range clears any earlier order message.
            Me.CntFP.mcntFPstrMsg = ""
            Me.CntFP.cntsubFP_Disp(5)

        End If

' The cancel jump lands here directly, so neither the order message nor the name label is touched
' on that path.
GOTO_WORK:
        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt商品To.NnsErrValue Then mblnChk_Cancel = True


    End Sub

    ''' <summary>
    ''' With the copy switch on, Enter or Home copies the From product code into To, so a single
    ''' code becomes a one-item range. A blank or "0" From is not copied.
    ''' </summary>
    Private Sub txt商品From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt商品From.KeyDown
        If gudt項目Data(C_商品).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Home Then
                If Me.txt商品From.Text = Nothing Then Exit Sub
                If Me.txt商品From.Text = "0" Then Exit Sub
                Me.txt商品To.Text = Me.txt商品From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the blank refill and the cancel bookkeeping apply here: there is no Home pick and no
    ''' name lookup. The empty cancel branch leaves the text as it is.
    ''' </summary>
    Private Sub txt委託From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt委託From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt委託From.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
        ElseIf Me.txt委託From.Text = Nothing Then
            Me.txt委託From.Text = gudt項目Data(C_委託).mlngInitFrom
            Me.txt委託From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt委託From.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    ''' <summary>
    ''' Unlike the product To box, the order check runs straight after a blank refill and is skipped
    ''' entirely when cancelled. CLng throws if either box holds non-numeric text.
    ''' </summary>
    Private Sub txt委託To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt委託To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt委託To.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
        Else
            If Me.txt委託To.Text = Nothing Then
                Me.txt委託To.Text = gudt項目Data(C_委託).mlngInitTo
                Me.txt委託To.Focus()
                mblnERR_On = True
            End If

            ' Compared as numbers, e.g. From "20" and To "3" gives 20 > 3, so the message 16,16 is
            ' shown and focus returns to To.
            If CLng(Me.txt委託From.Text) > CLng(Me.txt委託To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)

                    Me.txt委託To.Focus()
                    mblnERR_On = True
                End With

            Else
                Me.CntFP.mcntFPstrMsg = ""
                Me.CntFP.cntsubFP_Disp(5)

            End If
        End If

        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt委託To.NnsErrValue Then mblnChk_Cancel = True


    End Sub

    ''' <summary>
    ''' Same copy rule as the product From box, but only Enter triggers it, not Home.
    ''' </summary>
    Private Sub txt委託From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt委託From.KeyDown
        If gudt項目Data(C_委託).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If Me.txt委託From.Text = Nothing Then Exit Sub
                If Me.txt委託From.Text = "0" Then Exit Sub
                Me.txt委託To.Text = Me.txt委託From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as txt委託From_LostFocus, keyed to the C_客層 entry of gudt項目Data.
    ''' </summary>
    Private Sub txt客層From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt客層From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt客層From.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
        ElseIf Me.txt客層From.Text = Nothing Then
            Me.txt客層From.Text = gudt項目Data(C_客層).mlngInitFrom
            Me.txt客層From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt客層From.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    ''' <summary>
    ''' Same steps as txt委託To_LostFocus: blank refill, then a numeric order check with message
    ''' 16,16.
    ''' </summary>
    Private Sub txt客層To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt客層To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt客層To.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
        Else
            If Me.txt客層To.Text = Nothing Then
                Me.txt客層To.Text = gudt項目Data(C_客層).mlngInitTo
                Me.txt客層To.Focus()
                mblnERR_On = True
            End If

            If CLng(Me.txt客層From.Text) > CLng(Me.txt客層To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)

                    Me.txt客層To.Focus()
                    mblnERR_On = True
                End With

            Else
                Me.CntFP.mcntFPstrMsg = ""
                Me.CntFP.cntsubFP_Disp(5)
            End If
        End If


        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt客層To.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    Private Sub txt客層From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt客層From.KeyDown
        If gudt項目Data(C_客層).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If Me.txt客層From.Text = Nothing Then Exit Sub
                If Me.txt客層From.Text = "0" Then Exit Sub
                Me.txt客層To.Text = Me.txt客層From.Text
            End If
        End If
    End Sub

    Private Sub txt年月From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt年月From.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
        ElseIf Me.txt年月From.Text = Nothing Then
            ' The default is the first six characters of gintSTART_Date with a slash inserted
            ' after the fourth, e.g. 123456 becomes "1234/56".
            Me.txt年月From.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
            Me.txt年月From.Focus()
            mblnERR_On = True
        End If

        '翌項目"あり"の場合
        If gudt項目Data(C_年月).mintCopyFlag = 1 Then
            If IsDate(txt年月From.Text) Then
                Me.txt年月To.Text = Me.txt年月From.Text
            End If
        End If

        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt年月From.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    Private Sub txt年月To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel Or txt年月To.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
        Else
            If Me.txt年月To.Text = Nothing Then
                Me.txt年月To.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
                Me.txt年月To.Focus()
                mblnERR_On = True
            End If

            ' Slashes are removed before comparing, so "1234/05" against "1234/11" compares 123405
            ' with 123411.
            If CLng(Replace(Me.txt年月From.Text, "/", "")) > CLng(Replace(Me.txt年月To.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        Me.CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    Me.CntFP.cntsubFP_Disp(5)

                    Me.txt年月To.Focus()
                    mblnERR_On = True
                End With

            Else
                Me.CntFP.mcntFPstrMsg = ""
                Me.CntFP.cntsubFP_Disp(5)
            End If
        End If


        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt年月To.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    ''' <summary>
    ''' Enter first normalises the From text: slashes are removed and the number is reformatted as
    ''' "0000/00". Both "123405" and "1234/05" give "1234/05" in the To box when IsDate accepts it,
    ''' while CInt throws on non-numeric text.
    ''' </summary>
    Private Sub txt年月From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt年月From.KeyDown
        If gudt項目Data(C_年月).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If Me.txt年月From.Text <> Nothing Then
                    If IsDate(Format(CInt(Replace(Me.txt年月From.Text, "/", "")), "0000/00")) Then
                        Me.txt年月To.Text = Format(CInt(Replace(Me.txt年月From.Text, "/", "")), "0000/00")
                    End If
                End If
            End If
        End If

        '日付のセットを行う処理
        If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
            If e.KeyCode = Keys.Enter Then
                ' A new one-element array is assigned before the call, and the company goes into
                ' element 0. After fncシステム_get returns True, the start and closing values are read
                ' back from that same element.
                gobjSystm.mudtSYSTM = New clsSYSTM.mclsSYSTM.Data(0) {}
                Dim blnCon As Boolean
                Dim intStartYM As Integer, intEndYM As Integer
                With gobjSystm
                    .mudtSYSTM(0).mintKAISYA = gintIni会社
                    blnCon = gobjSystm.fncシステム_get
                    If blnCon = True Then
                        intStartYM = Replace(Me.txt年月From.Text.Trim, "/", "")
                        If gudt項目Data(C_年月).mintToTxtFlag = 1 Then
                            intEndYM = Replace(Me.txt年月To.Text.Trim, "/", "")
                        Else
                            intEndYM = Replace(Me.txt年月From.Text.Trim, "/", "")
                        End If
                        ' All four g日付管理 fields are set before Fnc年月範囲取得 runs. Its start and end
                        ' dates are written as "0000/00/00". On failure, message 15,15 is shown in
                        ' a box titled 注意 and the date boxes keep their text.
                        g日付管理.mint期首 = .mudtSYSTM(0).mintHAJIME
                        g日付管理.mint締日 = .mudtSYSTM(0).mintSIME
                        g日付管理.mintStart年月度 = intStartYM
                        g日付管理.mintEnd年月度 = intEndYM
                        blnCon = g日付管理.Fnc年月範囲取得
                        If blnCon = True Then
                            Me.txt日付From.Text = Format(g日付管理.mintStart年日付, "0000/00/00")
                            Me.txt日付To.Text = Format(g日付管理.mintEnd年日付, "0000/00/00")
                        Else
                            Dim objCOMMON As clsCommDB.mclsCommDB
                            objCOMMON = gobjCommDB
                            If objCOMMON.FncGET_MSG(15, 15) = True Then
                                MsgBox(objCOMMON.mstrMsg_1, MsgBoxStyle.OkOnly, "注意")
                            End If
                            objCOMMON = Nothing
                        End If
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same range computation as txt年月From_KeyDown, but it always uses both boxes and checks no
    ''' switch. Enter here recomputes txt日付From/To for the whole From-to-To month span.
    ''' </summary>
    Private Sub txt年月To_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt年月To.KeyDown
        If e.KeyCode = Keys.Enter Then
            gobjSystm.mudtSYSTM = New clsSYSTM.mclsSYSTM.Data(0) {}
            Dim blnCon As Boolean
            Dim intStartYM As Integer, intEndYM As Integer
            With gobjSystm
                .mudtSYSTM(0).mintKAISYA = gintIni会社
                blnCon = gobjSystm.fncシステム_get
                If blnCon = True Then
                    intStartYM = Replace(Me.txt年月From.Text.Trim, "/", "")
                    intEndYM = Replace(Me.txt年月To.Text.Trim, "/", "")
                    g日付管理.mint期首 = .mudtSYSTM(0).mintHAJIME
                    g日付管理.mint締日 = .mudtSYSTM(0).mintSIME
                    g日付管理.mintStart年月度 = intStartYM
                    g日付管理.mintEnd年月度 = intEndYM
                    blnCon = g日付管理.Fnc年月範囲取得
                    If blnCon = True Then
                        Me.txt日付From.Text = Format(g日付管理.mintStart年日付, "0000/00/00")
                        Me.txt日付To.Text = Format(g日付管理.mintEnd年日付, "0000/00/00")
                    Else
                        Dim objCOMMON As clsCommDB.mclsCommDB
                        objCOMMON = gobjCommDB
                        If objCOMMON.FncGET_MSG(15, 15) = True Then
                            MsgBox(objCOMMON.mstrMsg_1, MsgBoxStyle.OkOnly, "注意")
                        End If
                        objCOMMON = Nothing
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Opens the From calendar on the typed month. If IsDate rejects the text, the box is first
    ''' refilled with the start month, then subタグ処理 runs before focus moves to mclMCalenderFrom.
    ''' </summary>
    Private Sub txt年月From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.DoubleClick
        If IsDate(Me.txt年月From.Text) Then
            Me.mclMCalenderFrom.SelectionEnd = CDate(Me.txt年月From.Text)
        Else
            Me.txt年月From.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
            mclMCalenderFrom.SelectionEnd = CDate(Me.txt年月From.Text)
        End If

        subタグ処理()


        Me.mclMCalenderFrom.Focus()
    End Sub

    ''' <summary>
    ''' Mirror of the From double-click, using txt年月To and mclMCalenderTo.
    ''' </summary>
    Private Sub txt年月To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月To.DoubleClick
        If IsDate(Me.txt年月To.Text) Then
            Me.mclMCalenderTo.SelectionEnd = CDate(Me.txt年月To.Text)
        Else
            Me.txt年月To.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
            mclMCalenderTo.SelectionEnd = CDate(Me.txt年月To.Text)
        End If

        subタグ処理()


        Me.mclMCalenderTo.Focus()
    End Sub

    Private Sub lbl年月_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl年月.MouseClick
        ' The label click acts only when the To box is not in use.
        If gudt項目Data(C_年月).mintToTxtFlag = 1 Then Exit Sub

        If IsDate(Me.txt年月From.Text) Then
            Me.mclMCalenderFrom.SelectionEnd = CDate(Me.txt年月From.Text)
        Else
            ' The fallback uses the whole gintSTART_Date as a full date rather than its month, and
            ' unlike the double-click it leaves the box text unchanged.
            Me.mclMCalenderFrom.SelectionEnd = CDate(Format(gintSTART_Date, "0000/00/00"))
        End If

        subタグ処理()

        Me.mclMCalenderFrom.Focus()
    End Sub

    '現在のテーブルから店舗名称を抽出する
    Private Function fncTenpo_Nm_Get(ByVal intCd As Integer) As String
        ' The key goes in as a one-element array, matching a single-column primary key on
        ' gdtbTenpo. Rows.Find throws if the table has no primary key, and an unknown code returns
        ' "" rather than Nothing.
        Dim aryWork(0) As Object
        aryWork(0) = intCd
        Dim drowWork As DataRow

        drowWork = gdtbTenpo.Rows.Find(aryWork)
        If drowWork Is Nothing Then
            fncTenpo_Nm_Get = ""
        Else
            fncTenpo_Nm_Get = drowWork("NM").ToString
        End If

    End Function

    '○　内容:店 From ダブルクリック
    Private Sub txt店舗From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗From.DoubleClick
        ' Double-clicking either store box runs only subタグ処理.
        Call subタグ処理()
    End Sub
    '○　内容:店 From  ロストフォーカス
    Private Sub txt店舗From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗From.LostFocus

        ' Uses the same Home, cancel and blank-refill steps as the product From box. Every path,
        ' including those jumps, reaches GOTO_WORK, where the combo boxes are rebuilt or cleared.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            Me.txt店舗From.Text = Me.mstrCd
            lbl店舗NmFrom.Text = Me.mstrNm
            mintHomeFlag = 0
            GoTo GOTO_WORK
        End If

        If mblnChk_Cancel Or txt店舗From.NnsErrValue Then
            '「NnsErrValue」は、ドロップダウンリストが表示されていてその外を
            'クリックした時にTRUEになる
            GoTo GOTO_WORK
        End If

        If Me.txt店舗From.Text = Nothing Then
            Me.txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
            Me.txt店舗From.Focus()
            mblnERR_On = True
            GoTo GOTO_WORK
        End If

        Dim mintWorkCd As Integer
        ' The first five characters are converted to Integer, e.g. "12345678" gives 12345, and
        ' that code is passed to fncTenpo_Nm_Get.
        mintWorkCd = Mid(Me.txt店舗From.Text, 1, 5)

        lbl店舗NmFrom.Text = fncTenpo_Nm_Get(mintWorkCd)
        If Me.txt店舗From.Text = "0" Then lbl店舗NmFrom.Text = ""

GOTO_WORK:
        ' While the To store box is in use, the register and sale combo boxes are rebuilt only
        ' when both store boxes match, and otherwise all four lose their DataSource. When the To
        ' box is unused, they are always rebuilt.
        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
            If Me.txt店舗From.Text = Me.txt店舗To.Text Then
                Call subレジ番号コンボボックス生成()
                Call sub特売名コンボボックス生成()
            Else
                Me.cboレジ番号From.DataSource = Nothing
                Me.cboレジ番号To.DataSource = Nothing
                Me.cbo特売From.DataSource = Nothing
                Me.cbo特売To.DataSource = Nothing
            End If
        Else
            Call subレジ番号コンボボックス生成()
            Call sub特売名コンボボックス生成()
        End If

        mblnChk_Cancel = Nothing
        If mblnERR_On Then mblnChk_Cancel = True '起動したイベントはそのまま動いてしまうので回避用のフラグを起てる
        If txt店舗From.NnsErrValue Then mblnChk_Cancel = True

    End Sub

    '○　内容:店 To ダブルクリック
    Private Sub txt店舗To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗To.DoubleClick
        ' Like the From box, this only runs subタグ処理.
        Call subタグ処理()
    End Sub

End Class
