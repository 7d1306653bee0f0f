Namespace cntFkeyPanel

    ''' <summary>
    ''' ファンクションキーパネル。上にメッセージ行とプログレスバー、下に２段 12 個ずつのキー（1～12、13～24）。
    ''' キー番号は 1～24（配列は 0～24、0 は使わない）。Shift+F1～F12 は 13～24 になる。
    ''' キーをマウスで押すと cntFkey_Mouse(True, n)、離すと（キーの上なら）cntFkey_Down(n)、続いて cntFkey_Mouse(False, n)。
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        ''' <summary>
        ''' Raised with the key number 1 to 24, and only for keys whose mcntFPintF_FUNC entry is
        ''' True.
        ''' </summary>
        Public Event cntFkey_Down(ByVal e As Integer)
        ''' <summary>
        ''' e is True on a left-button press and False on release; intI is the key number taken from
        ''' the button's Tag.
        ''' </summary>
        Public Event cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer)

        ''' <summary>
        ''' Index 0 exists so key numbers map straight onto indexes; mcntFP_Init clears it, but it
        ''' is never displayed.
        ''' </summary>
        Public mcntFPintF_FUNC(24) As Boolean      'キーの使用可否（名前は int だが Boolean）
        Public mcntFPstrL_NAME(24) As String       'キー名（"F1" など）
        Public mcntFPstrB_NAME(24) As String       '処理名（"終了" など）
        Public mcntFPcolBColor(24) As Color        '背景色
        Public mcntFPcolFColor(24) As Color        '文字色
        ''' <summary>
        ''' Copied to the ProgressBar by cntsubFP_Disp(6); keep (1) between 0 and (0).
        ''' </summary>
        Public mcntFPintPbar(1) As Integer         '(0) 最大値 (1) 現在値
        Public mcntFPstrMsg As String = ""         'メッセージ行

        ''' <summary>
        ''' Height of the message row and progress bar; the key rows start below it.
        ''' </summary>
        Private Const C_MsgHeight As Integer = 22

        ''' <summary>
        ''' Element 0 stays Nothing; buttons exist only for 1 to 24.
        ''' </summary>
        Private mbtnKey(24) As Button
        Private mlblMsg As New Label
        Private mpgbBar As New ProgressBar

        '----------------------------------------------------------------------------
        '機能      :キーを押してもフォーカスを移さないボタン
        '----------------------------------------------------------------------------
        Private Class cntFkeyButton
            Inherits Button
            Public Sub New()
                ' A button that cannot be selected does not take focus when clicked, so the
                ' screen's active input box keeps focus while a key is pressed with the mouse.
                SetStyle(ControlStyles.Selectable, False)
            End Sub
        End Class

        Public Sub New()
            mlblMsg.Name = "lblMsg"
            mlblMsg.TextAlign = ContentAlignment.MiddleLeft
            mlblMsg.BorderStyle = BorderStyle.Fixed3D
            mpgbBar.Name = "pgbBar"
            Controls.Add(mlblMsg)
            Controls.Add(mpgbBar)
            For intI As Integer = 1 To 24
                mbtnKey(intI) = New cntFkeyButton
                mbtnKey(intI).Name = "btnFkey" & intI
                ' The key number kept in Tag is how the shared mouse handlers know which key was
                ' hit.
                mbtnKey(intI).Tag = intI
                mbtnKey(intI).TabStop = False
                ' All 24 buttons share these two handlers, which read the key number from the
                ' sender.
                AddHandler mbtnKey(intI).MouseDown, AddressOf subKey_MouseDown
                AddHandler mbtnKey(intI).MouseUp, AddressOf subKey_MouseUp
                Controls.Add(mbtnKey(intI))
            Next
            ' Starts with all keys blank and disabled, an empty message and an empty bar.
            mcntFP_Init()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :全項目を消去して表示し直す
        '----------------------------------------------------------------------------
        Public Sub mcntFP_Init()
            For intI As Integer = 0 To 24
                mcntFPintF_FUNC(intI) = False
                mcntFPstrL_NAME(intI) = ""
                mcntFPstrB_NAME(intI) = ""
                mcntFPcolBColor(intI) = SystemColors.Control
                mcntFPcolFColor(intI) = SystemColors.ControlText
            Next
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
            mcntFPstrMsg = ""
            ' Setting the public arrays does not redraw anything, so after changing them callers
            ' must call cntsubFP_Disp with the matching mode.
            cntsubFP_Disp(1)
            cntsubFP_Disp(5)
            cntsubFP_Disp(6)
        End Sub

        '----------------------------------------------------------------------------
        '機能      :表示　1:キー 5:メッセージ行 6:プログレスバー
        '----------------------------------------------------------------------------
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1
                    For intI As Integer = 1 To 24
                        With mbtnKey(intI)
                            .Text = mcntFPstrL_NAME(intI) & vbCrLf & mcntFPstrB_NAME(intI)
                            .BackColor = mcntFPcolBColor(intI)
                            .ForeColor = mcntFPcolFColor(intI)
                            ' A disabled button ignores clicks, and subFkey_Down checks the same
                            ' flag for the keyboard path.
                            .Enabled = mcntFPintF_FUNC(intI)
                        End With
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                Case 6
                    ' Maximum is set first so the new Value fits the new range; a Value above
                    ' Maximum raises ArgumentOutOfRangeException.
                    mpgbBar.Maximum = mcntFPintPbar(0)
                    mpgbBar.Value = mcntFPintPbar(1)
            End Select
        End Sub

        '----------------------------------------------------------------------------
        '機能      :キーボードのファンクションキー。Shift を押していれば 1～12 を 13～24 にして、使用可なら cntFkey_Down
        '----------------------------------------------------------------------------
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            If intKey >= 1 And intKey <= 12 Then
                ' ModifierKeys reads the Shift state at the moment of the call, e.g. F3 with Shift
                ' held becomes key 15.
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    intKey = intKey + 12
                End If
            End If
            ' Numbers outside 1 to 24 pass through here and are ignored by subFkey_Down.
            Call subFkey_Down(intKey)
        End Sub

        Private Sub subFkey_Down(ByVal intKey As Integer)
            If intKey >= 1 And intKey <= 24 Then
                If mcntFPintF_FUNC(intKey) = True Then
                    RaiseEvent cntFkey_Down(intKey)
                End If
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :キーを押した（キーはフォーカスを取らない。入力ボックスはそのまま）
        '----------------------------------------------------------------------------
        Private Sub subKey_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Dim btnKey As Button = CType(sender, Button)
            ' Only left-button presses are reported; the key action itself waits for the release.
            RaiseEvent cntFkey_Mouse(True, CInt(btnKey.Tag))
        End Sub

        '----------------------------------------------------------------------------
        '機能      :キーを離した。キーの上なら cntFkey_Down、それから画面へ知らせる
        '----------------------------------------------------------------------------
        Private Sub subKey_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Dim btnKey As Button = CType(sender, Button)
            ' The button keeps mouse capture after a press, so MouseUp arrives even when the
            ' pointer has moved off it. The bounds check makes a release elsewhere cancel the key,
            ' while the release is still reported below.
            If btnKey.ClientRectangle.Contains(e.Location) Then subFkey_Down(CInt(btnKey.Tag))
            RaiseEvent cntFkey_Mouse(False, CInt(btnKey.Tag))
        End Sub

        '----------------------------------------------------------------------------
        '機能      :配置（幅に合わせてキーを 12 等分、４個ごとに隙間）
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ' Layout can run while the constructor is still adding buttons; once the last button
            ' is set, all of them exist.
            If mbtnKey(24) Is Nothing Then Exit Sub
            Dim intBar As Integer = Width \ 4
            mlblMsg.SetBounds(2, 2, Width - intBar - 8, C_MsgHeight)
            mpgbBar.SetBounds(Width - intBar - 2, 2, intBar, C_MsgHeight)
            Dim intGap As Integer = 6
            ' Example for 800 by 100: the message is 592 wide, the bar is 200 wide at x 598, and
            ' keys are 65 wide and 36 high. Key 5 sits at x 268, y 26 after the first gap, and key
            ' 13 at x 2, y 62.
            Dim intW As Integer = (Width - 4 - intGap * 2) \ 12
            Dim intH As Integer = (Height - C_MsgHeight - 6) \ 2
            For intI As Integer = 1 To 24
                Dim intCol As Integer = (intI - 1) Mod 12
                Dim intRow As Integer = (intI - 1) \ 12
                mbtnKey(intI).SetBounds(2 + intCol * intW + (intCol \ 4) * intGap, C_MsgHeight + 4 + intRow * intH, intW, intH)
            Next
        End Sub

    End Class

End Namespace
