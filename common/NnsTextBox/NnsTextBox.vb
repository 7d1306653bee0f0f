Imports System.Text
Imports System.Text.RegularExpressions

Namespace NnsTextBox

    ''' <summary>
    ''' 条件入力ボックス。
    ''' 入力できる文字を NnsCharMode / NnsOnlyChar で絞り、フォーカスを失う時（NnsExitCheck = True の間）に
    ''' NnsMode に従って値を検査する。誤りは NnsMsg をファンクションキーパネルのメッセージ行に出し、
    ''' NnsErrValue を立ててフォーカスを戻す。正しい値は NnsErrValue を下ろして NnsFormat で表示し直す。
    ''' 検査は LostFocus イベントを画面へ上げる前に行うので、画面の LostFocus 処理は検査後の NnsErrValue を読む。
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

        ''' <summary>
        ''' 入力の種類。英語名と日本語名は同じ種類の別名（数値 = NUMBER = UseRange、日付 = YYYYMMDD = DATE_YYYY_MM_DD、
        ''' 年月 = YYYYMM、時間 = TIME_HM）。STR は文字列（NnsMaxByte バイトまで）。
        ''' </summary>
        Public Enum USE_MODE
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

        ''' <summary>
        ''' 入力できる文字。None・全角:制限なし、num:数字（NnsDecimal があれば "."、Nnsﾏｲﾅｽ なら "-" も）、
        ''' 半角固定:半角文字（Shift_JIS で１バイト）、半角英数字:半角の英数字と記号（ASCII）。
        ''' </summary>
        Public Enum CHAR_MODE
            None = 0
            num = 1
            全角 = 2
            半角固定 = 3
            半角英数字 = 4
        End Enum

        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.None
        Public Property NnsDecimal As Integer = 0
        Public Property NnsDefault As String = ""
        Public Property NnsErrValue As Boolean = False
        Public Property NnsExitCheck As Boolean = True
        Public Property NnsFormat As String = ""
        Public Property NnsMaxByte As Integer = 0
        Public Property NnsMaxValue As Decimal = 0
        Public Property NnsMinValue As Decimal = 0
        Public Property NnsMode As USE_MODE = USE_MODE.STR
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean = False
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean = False
        Public Property Nnsﾏｲﾅｽ As Boolean = False

        'エラーでフォーカスを取り戻している最中のボックス（その間、他のボックスは検査しない）
        Private Shared mobjFocusBack As NnsTextBox

        Private Shared ReadOnly mencSJIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        '----------------------------------------------------------------------------
        '機能      :フォーカス喪失。値を検査してから LostFocus を画面へ上げ、誤りならフォーカスを戻す
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            Dim blnChk As Boolean = NnsExitCheck AndAlso mobjFocusBack Is Nothing
            If blnChk Then
                NnsErrValue = Not fncCheck()
                subMsg_Disp()
            End If
            MyBase.OnLostFocus(e)
            If blnChk AndAlso NnsErrValue AndAlso CanFocus Then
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
            If NnsSelAll Then SelectAll()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :Enter で次のコントロールへ（NnsNextFocus）。画面の KeyDown 処理の後に動く
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If NnsNextFocus AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.Handled = True
                e.SuppressKeyPress = True
                If Parent IsNot Nothing Then Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :入力できない文字を捨てる（NnsOnlyChar、NnsCharMode）
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not fncChar_OK(e.KeyChar) Then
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
                Return Array.IndexOf(NnsOnlyChar.Split(","c), chrKey.ToString()) >= 0
            End If
            Select Case NnsCharMode
                Case CHAR_MODE.num
                    Return Char.IsDigit(chrKey) AndAlso AscW(chrKey) < 128 _
                        OrElse (chrKey = "-"c AndAlso Nnsﾏｲﾅｽ) OrElse (chrKey = "."c AndAlso NnsDecimal > 0)
                Case CHAR_MODE.半角固定
                    Return mencSJIS.GetByteCount(chrKey.ToString()) = 1
                Case CHAR_MODE.半角英数字
                    Return AscW(chrKey) >= 33 AndAlso AscW(chrKey) <= 126
                Case Else
                    Return True
            End Select
        End Function

        '----------------------------------------------------------------------------
        '機能      :値の検査。空なら NnsDefault を入れる。正しければ NnsFormat で表示し直す
        '戻り値    :True - 正しい / False - 誤り
        '----------------------------------------------------------------------------
        Private Function fncCheck() As Boolean
            If Text = "" Then Text = NnsDefault
            Dim strText As String = Text.Trim()
            If strText = "" Then Return True

            Dim decValue As Decimal
            Select Case NnsMode
                Case USE_MODE.STR
                    Return NnsMaxByte <= 0 OrElse mencSJIS.GetByteCount(Text) <= NnsMaxByte
                Case USE_MODE.数値
                    strText = strText.Replace(",", "")
                    Dim strDec As String = If(NnsDecimal > 0, "(\.[0-9]{1," & NnsDecimal & "})?", "")
                    If Not Regex.IsMatch(strText, "^" & If(Nnsﾏｲﾅｽ, "-?", "") & "[0-9]+" & strDec & "$") Then Return False
                    If Not Decimal.TryParse(strText, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, decValue) Then Return False
                    If decValue < NnsMinValue OrElse decValue > NnsMaxValue Then Return False
                Case USE_MODE.日付
                    '８桁（yyyymmdd）か、スラッシュ区切り（yyyy/mm/dd）の実在する日付
                    Dim strPart() As String = fncSplit(strText, "^[0-9]{8}$", "^[0-9]{4}/[0-9]{1,2}/[0-9]{1,2}$", 4, 2, 2)
                    If strPart Is Nothing Then Return False
                    Dim intY As Integer = CInt(strPart(0)), intM As Integer = CInt(strPart(1)), intD As Integer = CInt(strPart(2))
                    If intY < 1 OrElse intM < 1 OrElse intM > 12 OrElse intD < 1 OrElse intD > Date.DaysInMonth(intY, intM) Then Return False
                    decValue = intY * 10000 + intM * 100 + intD
                Case USE_MODE.年月
                    '６桁（yyyymm）か yyyy/mm
                    Dim strPart() As String = fncSplit(strText, "^[0-9]{6}$", "^[0-9]{4}/[0-9]{1,2}$", 4, 2)
                    If strPart Is Nothing Then Return False
                    Dim intY As Integer = CInt(strPart(0)), intM As Integer = CInt(strPart(1))
                    If intY < 1 OrElse intM < 1 OrElse intM > 12 Then Return False
                    decValue = intY * 100 + intM
                Case USE_MODE.時間
                    'hhmm（時は１桁も可）か hh:mm
                    Dim objMatch As Match = Regex.Match(strText, "^([0-9]{1,2}):?([0-9]{2})$")
                    If Not objMatch.Success Then Return False
                    Dim intH As Integer = CInt(objMatch.Groups(1).Value), intMi As Integer = CInt(objMatch.Groups(2).Value)
                    If intH > 23 OrElse intMi > 59 Then Return False
                    decValue = intH * 100 + intMi
            End Select
            If NnsFormat <> "" Then Text = Format(decValue, NnsFormat)
            Return True
        End Function

        '----------------------------------------------------------------------------
        '機能      :日付・年月を年・月・日に分ける（桁だけの形は intLen の桁数で切る）
        '戻り値    :分けた文字列の配列 / Nothing - どちらの形でもない
        '----------------------------------------------------------------------------
        Private Shared Function fncSplit(ByVal strText As String, ByVal strDigits As String, ByVal strSlash As String, ByVal ParamArray intLen() As Integer) As String()
            If Regex.IsMatch(strText, strSlash) Then Return strText.Split("/"c)
            If Not Regex.IsMatch(strText, strDigits) Then Return Nothing
            Dim strPart(intLen.Length - 1) As String
            Dim intPos As Integer = 0
            For intI As Integer = 0 To intLen.Length - 1
                strPart(intI) = strText.Substring(intPos, intLen(intI))
                intPos += intLen(intI)
            Next
            Return strPart
        End Function

        '----------------------------------------------------------------------------
        '機能      :誤りなら NnsMsg を、直ったらその消去を、画面のファンクションキーパネルのメッセージ行へ
        '----------------------------------------------------------------------------
        Private Sub subMsg_Disp()
            Dim objFP As cntFkeyPanel.cntFkeyPanel = fncFkeyPanel(FindForm())
            If objFP Is Nothing Then Exit Sub
            If NnsErrValue Then
                objFP.mcntFPstrMsg = NnsMsg
            ElseIf objFP.mcntFPstrMsg = NnsMsg Then
                objFP.mcntFPstrMsg = ""
            Else
                Exit Sub
            End If
            objFP.cntsubFP_Disp(5)
        End Sub

        '----------------------------------------------------------------------------
        '機能      :コントロールの中からファンクションキーパネルを探す
        '戻り値    :見つかったパネル / Nothing
        '----------------------------------------------------------------------------
        Private Shared Function fncFkeyPanel(ByVal objCtl As Control) As cntFkeyPanel.cntFkeyPanel
            If objCtl Is Nothing Then Return Nothing
            For Each objChild As Control In objCtl.Controls
                If TypeOf objChild Is cntFkeyPanel.cntFkeyPanel Then Return CType(objChild, cntFkeyPanel.cntFkeyPanel)
                Dim objFP As cntFkeyPanel.cntFkeyPanel = fncFkeyPanel(objChild)
                If objFP IsNot Nothing Then Return objFP
            Next
            Return Nothing
        End Function

    End Class

End Namespace
