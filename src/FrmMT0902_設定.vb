' Sets up the password-protected settings screen for the receivables deposit monitor. When the
' form is first shown, it initialises the header and footer panels, sets the title, and enables
' three function keys (F1, F3 and F12) with their labels and colours. It then copies the footer's
' enabled flags into Fkey and draws the footer. Last, it asks for a password. Pressing F1 to F12
' is passed to the footer panel, which raises cntFkey_Down back into this form; F1 closes the
' form.
Imports cls共通処理
Imports MT0902.ModMT0902_Main

Public Class FrmMT0902_設定

#Region "変数"

    ''' <summary>
    ''' Holds indices 0 to 24, which is 25 entries. Shown fills entries 1 to 24 from the footer's
    ''' enabled flags, so entry n mirrors function key n and entry 0 stays False.
    ''' </summary>
    Dim Fkey() As Boolean = New Boolean(24) {}
    Const F終了 As Integer = 1
    Const F中止 As Integer = 3
    Const F実行 As Integer = 12

#End Region

    Private Sub FrmMT0902_設定_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Call CntHP.mcntHP_Init()
        Call CntFP.mcntFP_Init()

        '---------------------------
        'ヘッダ設定
        '---------------------------
        CntHP.mcntHP_NAME(0) = "＜＜ 売掛入金モニター（金種別）　設定 ＞＞"
        Call CntHP.mcntHP_Disp()
        '---------------------------
        'フッタ設定
        '---------------------------
        CntFP.mcntFPintF_FUNC(0) = True
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F1"
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        CntFP.mcntFPintF_FUNC(F中止) = True
        CntFP.mcntFPstrL_NAME(F中止) = "F3"
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red

        CntFP.mcntFPintF_FUNC(F実行) = True
        CntFP.mcntFPstrL_NAME(F実行) = "F12"
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen

        Dim i As Integer
        For i = 1 To 24
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next i
        Call CntFP.cntsubFP_Disp(1)
        ' The password prompt runs last, after the header and footer are drawn, so the dialog
        ' opens over a fully set-up form.
        sub処理開始()
    End Sub

    Private Sub FrmMT0902_設定_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            ' Key codes F1 to F12 are consecutive, so F1 becomes 1, F3 becomes 3 and F12 becomes
            ' 12, matching F終了, F中止 and F実行.
            Call CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case F終了
                Me.Close()
            Case F中止
            Case F実行
        End Select
    End Sub

    Private Sub sub処理開始()
        gobjPassWord.ShowDialog()
        ' The entered value must equal gintIniSuperPassWord exactly; any other value, including a
        ' cancelled dialog that leaves a different number, shows the message and closes the form.
        If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
            MsgBox("パスワードが違います。処理を終了します。")
            Me.Close()
        End If
    End Sub

End Class
