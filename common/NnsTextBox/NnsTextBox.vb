Imports System.Text

Namespace NnsTextBox

    '-----------------------------------------------------------------------------------
    '機能      :条件入力ボックス
    '           :入力できる文字を NnsCharMode / NnsOnlyChar で絞り、フォーカスを失う時（NnsExitCheck = True の間）に
    '           :NnsMode に従って値を検査する。誤りは NnsMsg をファンクションキーパネルのメッセージ行に出し、
    '           :NnsErrValue を立ててフォーカスを戻す。正しい値は NnsErrValue を下ろして NnsFormat で表示し直す。
    '           :検査は LostFocus イベントを画面へ上げる前に行うので、画面の LostFocus 処理は検査後の NnsErrValue を読む。
    '           :NnsDecimal・NnsDefault・Nnsﾏｲﾅｽ は画面が設定するだけ（どのボックスも 0・""・False）で、検査には使わない。
    '-----------------------------------------------------------------------------------
    Public Class NnsTextBox
        Inherits TextBox

        '入力の種類。英語名と日本語名は同じ種類の別名（数値 = NUMBER = UseRange、日付 = YYYYMMDD = DATE_YYYY_MM_DD、
        '年月 = YYYYMM、時間 = TIME_HM）。STR は文字列（NnsMaxByte バイトまで）。
        Public Enum USE_MODE
            ''' <summary>
            ''' The aliases share values, so Case USE_MODE.数値 in fncCheck also matches NUMBER and
            ''' UseRange, and the same holds for the other groups.
            ''' </summary>
            STR = 0
            数値 = 1
            NUMBER = 1
            UseRange = 1
            日付 = 2
            YYYYMMDD = 2
            DATE_YYYY_MM_DD = 2
            年月 = 3
            YYYYMM = 3
            時間 = 4
            TIME_HM = 4
        End Enum

        '入力できる文字。None・全角:制限なし、num:半角の数字、
        '半角固定:半角文字（Shift_JIS で１バイト）、半角英数字:半角の英数字と記号（ASCII）。
        Public Enum CHAR_MODE
            ''' <summary>
            ''' None and 全角 both fall to Case Else in fncChar_OK, so every character can be typed.
            ''' </summary>
            None = 0
            num = 1
            全角 = 2
            半角固定 = 3
            半角英数字 = 4
        End Enum

        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.None
        Public Property NnsDecimal As Integer = 0
        Public Property NnsDefault As String = ""
        ''' <summary>
        ''' Rewritten on each checked LostFocus. When the check is skipped, it keeps the result of
        ''' the last check.
        ''' </summary>
        Public Property NnsErrValue As Boolean = False
        ''' <summary>
        ''' False skips fncCheck and the message entirely, leaving NnsErrValue and Text unchanged.
        ''' </summary>
        Public Property NnsExitCheck As Boolean = True
        ''' <summary>
        ''' Applied to the Decimal value that fncCheck derived. For 数値, typing 1234 with "#,##0"
        ''' shows 1,234. STR mode never reformats.
        ''' </summary>
        Public Property NnsFormat As String = ""
        ''' <summary>
        ''' Counted in Shift_JIS bytes, so a full-width character counts as 2. A value of 0 means no
        ''' limit.
        ''' </summary>
        Public Property NnsMaxByte As Integer = 0
        ''' <summary>
        ''' This bound and NnsMinValue are both inclusive. With both left at 0, 数値 mode accepts only
        ''' 0 or a blank box.
        ''' </summary>
        Public Property NnsMaxValue As Decimal = 0
        Public Property NnsMinValue As Decimal = 0
        Public Property NnsMode As USE_MODE = USE_MODE.STR
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean = False
        ''' <summary>
        ''' A comma-separated list of allowed characters. When it is not empty it overrides
        ''' NnsCharMode, and a comma itself can never be allowed.
        ''' </summary>
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean = False
        Public Property Nnsﾏｲﾅｽ As Boolean = False

        'エラーでフォーカスを取り戻している最中のボックス（その間、他のボックスは検査しない）
        Private Shared mobjFocusBack As NnsTextBox

        ''' <summary>
        ''' A shared instance used for every byte count, in both key filtering and the STR length
        ''' check.
        ''' </summary>
        Private Shared ReadOnly mencSJIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        '----------------------------------------------------------------------------
        '機能      :フォーカス喪失。値を検査してから LostFocus を画面へ上げ、誤りならフォーカスを戻す
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Dim blnChk As Boolean
            '
            blnChk = False
            ' While one box is pulling focus back after an error, mobjFocusBack is set. LostFocus
            ' raised on any box during that Focus call is then not checked, so boxes do not keep
            ' taking focus from each other.
            If NnsExitCheck = True And mobjFocusBack Is Nothing Then
                blnChk = True
                ' fncCheck may also rewrite Text through NnsFormat before the screen sees the
                ' event.
                NnsErrValue = Not fncCheck()
                ' The message and NnsErrValue are updated before the base call, so the screen's
                ' LostFocus handler sees both.
                Call subMsg_Disp()
            End If
            MyBase.OnLostFocus(e)
            ' A box that cannot take focus (hidden or disabled) is not refocused, but NnsErrValue
            ' stays True.
            If blnChk = True And NnsErrValue = True And CanFocus = True Then
                mobjFocusBack = Me
                Try
                    Focus()
                Finally
                    mobjFocusBack = Nothing
                End Try
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :フォーカス取得。NnsSelAll なら全選択
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            ' Runs after the base, so GotFocus handlers see the text before it is selected.
            If NnsSelAll = True Then
                SelectAll()
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :Enter で次のコントロールへ（NnsNextFocus）。画面の KeyDown 処理の後に動く
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' The base call runs the screen's KeyDown handlers first. Setting Handled there keeps
            ' Enter from moving focus.
            If NnsNextFocus = True And e.KeyCode = Keys.Enter And e.Handled = False Then
                e.Handled = True
                ' Suppressing the key stops Enter from reaching KeyPress and the box.
                e.SuppressKeyPress = True
                If Not Parent Is Nothing Then
                    ' The arguments are forward, tab stops only, nested containers, and wrap to
                    ' the first control after the last.
                    Parent.SelectNextControl(Me, True, True, True, True)
                End If
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :入力できない文字を捨てる（NnsOnlyChar、NnsCharMode）
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Control characters such as Backspace and Ctrl+C always pass, so editing keys work in
            ' every mode.
            If Char.IsControl(e.KeyChar) = False And fncChar_OK(e.KeyChar) = False Then
                e.Handled = True
                Exit Sub
            End If
            MyBase.OnKeyPress(e)
        End Sub

        '----------------------------------------------------------------------------
        '機能      :１文字が入力できるか
        '戻り値    :True - 可 / False - 不可
        '----------------------------------------------------------------------------
        Private Function fncChar_OK(ByVal chrKey As Char) As Boolean
            If NnsOnlyChar <> "" Then
                ' With "0,1,-", the keys 0, 1 and - are accepted and 2 is rejected.
                Return Array.IndexOf(Split(NnsOnlyChar, ","), CStr(chrKey)) >= 0
            End If
            Select Case NnsCharMode
                Case CHAR_MODE.num
                    Return fnc数字(CStr(chrKey))
                Case CHAR_MODE.半角固定
                    ' Half-width katakana is one Shift_JIS byte, so it passes. Full-width
                    ' characters are two bytes and are rejected.
                    Return mencSJIS.GetByteCount(CStr(chrKey)) = 1
                Case CHAR_MODE.半角英数字
                    ' The range 33 to 126 covers visible ASCII characters and excludes the space
                    ' (32).
                    Return AscW(chrKey) >= 33 And AscW(chrKey) <= 126
                Case Else
                    Return True
            End Select
        End Function

        '----------------------------------------------------------------------------
        '機能      :値の検査。正しければ NnsFormat で表示し直す
        '戻り値    :True - 正しい / False - 誤り
        '----------------------------------------------------------------------------
        Private Function fncCheck() As Boolean
            Dim strText As String
            Dim strPart() As String
            Dim decValue As Decimal
            '
            strText = Trim(Text)
            If strText = "" Then
                Return True
            End If
            '
            Select Case NnsMode
                Case USE_MODE.STR
                    ' The byte count uses Text before trimming, so leading and trailing spaces
                    ' count toward NnsMaxByte.
                    If NnsMaxByte > 0 And mencSJIS.GetByteCount(Text) > NnsMaxByte Then
                        Return False
                    End If
                    Return True
                Case USE_MODE.数値
                    ' Commas are removed, so a value shown as 1,234 passes again. Only digits
                    ' remain valid, so a minus sign or decimal point fails.
                    strText = Replace(strText, ",", "")
                    If fnc数字(strText) = False Then
                        Return False
                    End If
                    decValue = CDec(strText)
                    ' Both bounds are inclusive: with 1 to 99, the value 99 passes and 100 fails.
                    If decValue < NnsMinValue Or decValue > NnsMaxValue Then
                        Return False
                    End If
                Case USE_MODE.日付
                    '８桁（yyyymmdd）か、スラッシュ区切り（yyyy/mm/dd）の実在する日付
                    If InStr(strText, "/") = 0 And Len(strText) = 8 Then
                        strText = Mid(strText, 1, 4) & "/" & Mid(strText, 5, 2) & "/" & Mid(strText, 7, 2)
                    End If
                    strPart = Split(strText, "/")
                    ' Exactly three parts are required.
                    If UBound(strPart) <> 2 Then
                        Return False
                    End If
                    ' The year must have 4 digits, and the month and day 1 or 2 digits each.
                    If fnc数字(strPart(0) & strPart(1) & strPart(2)) = False Or Len(strPart(0)) <> 4 Or Len(strPart(1)) > 2 Or Len(strPart(2)) > 2 Then
                        Return False
                    End If
                    ' IsDate rejects days that do not exist, such as month 13 or the 31st of a
                    ' 30-day month.
                    If IsDate(strText) = False Then
                        Return False
                    End If
                    ' Packs the parts into a yyyymmdd number, so month 1 and day 5 add 105 after
                    ' the year×10000, ready for NnsFormat.
                    decValue = CDec(strPart(0)) * 10000 + CDec(strPart(1)) * 100 + CDec(strPart(2))
                Case USE_MODE.年月
                    '６桁（yyyymm）か yyyy/mm
                    If InStr(strText, "/") = 0 And Len(strText) = 6 Then
                        strText = Mid(strText, 1, 4) & "/" & Mid(strText, 5, 2)
                    End If
                    strPart = Split(strText, "/")
                    If UBound(strPart) <> 1 Then
                        Return False
                    End If
                    If fnc数字(strPart(0) & strPart(1)) = False Or Len(strPart(0)) <> 4 Or Len(strPart(1)) > 2 Then
                        Return False
                    End If
                    ' Adding day 01 lets IsDate accept only months 1 to 12.
                    If IsDate(strText & "/01") = False Then
                        Return False
                    End If
                    ' The year times 100 plus the month gives a yyyymm number.
                    decValue = CDec(strPart(0)) * 100 + CDec(strPart(1))
                Case USE_MODE.時間
                    'hhmm（時は１桁も可）か hh:mm
                    If InStr(strText, ":") = 0 And Len(strText) >= 3 Then
                        strText = Mid(strText, 1, Len(strText) - 2) & ":" & Mid(strText, Len(strText) - 1, 2)
                    End If
                    strPart = Split(strText, ":")
                    If UBound(strPart) <> 1 Then
                        Return False
                    End If
                    ' The hour must have 1 or 2 digits and the minute exactly 2.
                    If fnc数字(strPart(0) & strPart(1)) = False Or Len(strPart(0)) > 2 Or Len(strPart(1)) <> 2 Then
                        Return False
                    End If
                    ' The hour must be 0 to 23 and the minute 0 to 59, so 24:00 is rejected.
                    If CInt(strPart(0)) > 23 Or CInt(strPart(1)) > 59 Then
                        Return False
                    End If
                    ' 9:30 gives 930.
                    decValue = CDec(strPart(0)) * 100 + CDec(strPart(1))
            End Select
            ' With no NnsFormat, Text stays as typed (for example 930), even when the value is
            ' valid.
            If NnsFormat <> "" Then
                Text = Format(decValue, NnsFormat)
            End If
            Return True
        End Function

        '----------------------------------------------------------------------------
        '機能      :半角の数字だけでできているか
        '戻り値    :True - 数字だけ / False - 空か、数字でない文字がある
        '----------------------------------------------------------------------------
        Private Shared Function fnc数字(ByVal strText As String) As Boolean
            Dim intI As Integer
            '
            If strText = "" Then
                ' An empty string counts as not numeric, so a missing date part fails the digit
                ' test.
                Return False
            End If
            For intI = 1 To Len(strText)
                ' Only half-width digits match, so full-width digits fail.
                If InStr("0123456789", Mid(strText, intI, 1)) = 0 Then
                    Return False
                End If
            Next
            Return True
        End Function

        '----------------------------------------------------------------------------
        '機能      :誤りなら NnsMsg を、直ったらその消去を、画面のファンクションキーパネルのメッセージ行へ
        '----------------------------------------------------------------------------
        Private Sub subMsg_Disp()
            ' FindForm returns Nothing when the box is not on a form, and the search then finds no
            ' panel.
            Dim objFP As cntFkeyPanel.cntFkeyPanel = fncFkeyPanel(FindForm())
            '
            If objFP Is Nothing Then
                Exit Sub
            End If
            If NnsErrValue = True Then
                objFP.mcntFPstrMsg = NnsMsg
            ElseIf objFP.mcntFPstrMsg = NnsMsg Then
                objFP.mcntFPstrMsg = ""
            Else
                ' No error and someone else's message showing: the panel is left untouched.
                Exit Sub
            End If
            objFP.cntsubFP_Disp(5)
        End Sub

        '----------------------------------------------------------------------------
        '機能      :コントロールの中からファンクションキーパネルを探す
        '戻り値    :見つかったパネル / Nothing
        '----------------------------------------------------------------------------
        Private Shared Function fncFkeyPanel(ByVal objCtl As Control) As cntFkeyPanel.cntFkeyPanel
            ' A depth-first search through Controls that returns the first panel found, checking a
            ' child before that child's own children.
            Dim objChild As Control
            Dim objFP As cntFkeyPanel.cntFkeyPanel
            '
            If objCtl Is Nothing Then
                Return Nothing
            End If
            For Each objChild In objCtl.Controls
                If TypeOf objChild Is cntFkeyPanel.cntFkeyPanel Then
                    Return CType(objChild, cntFkeyPanel.cntFkeyPanel)
                End If
                objFP = fncFkeyPanel(objChild)
                If Not objFP Is Nothing Then
                    Return objFP
                End If
            Next
            Return Nothing
        End Function

    End Class

End Namespace
