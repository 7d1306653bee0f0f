Imports System.Reflection

''' <summary>
''' 入力ボックス（NnsTextBox）とファンクションキーパネルの規則。Xvfb 上のフォームに置いて動かす。
''' </summary>
Public Class ControlTest
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new ControlTest for each test and calls Dispose after it, so every test
    ''' starts with a fresh form, box and key panel with default settings.
    ''' </summary>
    Private mfrmTest As New Form
    Private mtxtBox As New TestBox
    Private mtxtNext As New TextBox
    Private mcntFP As New cntFkeyPanel.cntFkeyPanel

    ''' <summary>キー入力を外から与えられるようにした試験用の部品</summary>
    Private Class TestBox
        Inherits NnsTextBox.NnsTextBox
        ''' <summary>
        ''' Feeds each character through OnKeyPress and, when no handler sets Handled, inserts it at
        ''' the caret as the box would; the whole Text is returned, so text left from an earlier
        ''' call is included.
        ''' </summary>
        Public Function fncType(ByVal strKeys As String) As String
            For Each chrKey As Char In strKeys
                Dim e As New KeyPressEventArgs(chrKey)
                OnKeyPress(e)
                If Not e.Handled Then SelectedText = chrKey
            Next
            Return Text
        End Function
    End Class

    Public Sub New()
        mtxtNext.Top = 40
        mcntFP.SetBounds(0, 80, 1012, 100)
        mfrmTest.ClientSize = New Size(1012, 200)
        mfrmTest.Controls.AddRange(New Control() {mtxtBox, mtxtNext, mcntFP})
        ' The form is shown and messages are pumped so the controls have handles and are visible;
        ' Focus has no effect on a control that cannot take focus.
        mfrmTest.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mfrmTest.Dispose()
    End Sub

    ''' <summary>値を入れてボックスから抜け、誤りなら True（NnsErrValue）</summary>
    Private Function fncLeave(ByVal strText As String) As Boolean
        ' Focusing the other box first gives the test box a fresh Enter even when it kept focus
        ' after an earlier error; moving focus away again is what runs the exit check.
        mtxtNext.Focus()
        mtxtBox.Focus()
        mtxtBox.Text = strText
        mtxtNext.Focus()
        Return mtxtBox.NnsErrValue
    End Function

    <Fact>
    Public Sub 数値は範囲と数字を検査しNnsFormatで表示する()
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        mtxtBox.NnsMinValue = 0
        mtxtBox.NnsMaxValue = 99999
        mtxtBox.NnsFormat = "####0"
        ' "00123" passes and is shown through "####0" as "123"; 100000 is above the maximum, -1 is
        ' below the minimum and "12a" is not a number.
        Assert.False(fncLeave("00123"))
        Assert.Equal("123", mtxtBox.Text)
        Assert.True(fncLeave("100000"))
        Assert.True(fncLeave("-1"))
        Assert.True(fncLeave("12a"))
    End Sub

    <Fact>
    Public Sub 日付と年月と時分は実在する値だけを通す()
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        mtxtBox.NnsFormat = "0000/00/00"
        ' 2024 is a leap year, so 2024/02/29 passes while 2023/02/29 fails; "2024/3/1" is padded
        ' to 2024/03/01, and seven digits fail.
        Assert.False(fncLeave("20240229"))
        Assert.Equal("2024/02/29", mtxtBox.Text)
        Assert.False(fncLeave("2024/3/1"))
        Assert.Equal("2024/03/01", mtxtBox.Text)
        Assert.True(fncLeave("20230229"))
        Assert.True(fncLeave("2024/13/01"))
        Assert.True(fncLeave("2024011"))
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YYYYMM
        mtxtBox.NnsFormat = "0000/00"
        Assert.False(fncLeave("202412"))
        Assert.Equal("2024/12", mtxtBox.Text)
        Assert.True(fncLeave("202400"))
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TIME_HM
        mtxtBox.NnsFormat = "00:00"
        ' "930" becomes 09:30; hour 24 and minute 60 are rejected.
        Assert.False(fncLeave("930"))
        Assert.Equal("09:30", mtxtBox.Text)
        Assert.False(fncLeave("23:59"))
        Assert.True(fncLeave("2400"))
        Assert.True(fncLeave("1260"))
    End Sub

    <Fact>
    Public Sub 文字列はShift_JISのバイト数で長さを検査する()
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.STR
        mtxtBox.NnsMaxByte = 4
        ' In Shift_JIS "あい" takes 2+2=4 bytes and each half-width kana takes one byte, so both fit
        ' in 4 bytes, while "あいA" needs 5.
        Assert.False(fncLeave("あい"))
        Assert.False(fncLeave("ｱｲｳｴ"))
        Assert.True(fncLeave("あいA"))
    End Sub

    <Fact>
    Public Sub 誤りはLostFocusの前にNnsErrValueを立てNnsMsgを出してフォーカスを戻す()
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        mtxtBox.NnsMaxValue = 9
        mtxtBox.NnsMsg = "入力は 0-9 です。"
        Dim blnSeen As Boolean = False
        ' The handler copies NnsErrValue at the moment LostFocus fires, so blnSeen shows the flag
        ' was already set or cleared by then; a valid value also clears the panel message.
        AddHandler mtxtBox.LostFocus, Sub() blnSeen = mtxtBox.NnsErrValue
        Assert.True(fncLeave("10"))
        Assert.True(blnSeen)
        Assert.True(mtxtBox.Focused)
        Assert.Equal("入力は 0-9 です。", mcntFP.mcntFPstrMsg)
        Assert.False(fncLeave("7"))
        Assert.False(blnSeen)
        Assert.True(mtxtNext.Focused)
        Assert.Equal("", mcntFP.mcntFPstrMsg)
        'NnsExitCheck が False の間は検査しない
        mtxtBox.NnsExitCheck = False
        Assert.False(fncLeave("10"))
        Assert.True(mtxtNext.Focused)
    End Sub

    <Fact>
    Public Sub 入力できる文字をNnsCharModeとNnsOnlyCharで絞る()
        mtxtBox.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.num
        Assert.Equal("12", mtxtBox.fncType("1a-2."))
        mtxtBox.Text = ""
        mtxtBox.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.半角固定
        ' Full-width "あ" is refused; half-width letters, kana and "/" pass.
        Assert.Equal("aｱ/", mtxtBox.fncType("aあｱ/"))
        mtxtBox.Text = ""
        ' With "0,1" only those two digits pass, while the half-width mode set above is still in
        ' effect.
        mtxtBox.NnsOnlyChar = "0,1"
        Assert.Equal("0110", mtxtBox.fncType("012a10"))
    End Sub

    <Fact>
    Public Sub 使用可のキーだけが番号を上げる()
        Dim lstDown As New List(Of Integer)
        AddHandler mcntFP.cntFkey_Down, Sub(e) lstDown.Add(e)
        ' Only key 5 is enabled, so the check for key 3 raises nothing and key 5 raises
        ' cntFkey_Down once with 5.
        mcntFP.mcntFPintF_FUNC(5) = True
        mcntFP.cntFkey_Down_Chk(3)
        mcntFP.cntFkey_Down_Chk(5)
        Assert.Equal(New Integer() {5}, lstDown.ToArray())
    End Sub

    <Fact>
    Public Sub キーのマウス操作はMouse_True_Down_Mouse_Falseを上げ入力ボックスのフォーカスを取らない()
        Dim lstEvent As New List(Of String)
        AddHandler mcntFP.cntFkey_Mouse, Sub(blnDown, intI)
                                             lstEvent.Add("Mouse" & blnDown & intI)
                                             ' The handler turns the exit check off while the
                                             ' button is down; the expected list has no Lost
                                             ' entry, so pressing the key must leave focus in the
                                             ' box.
                                             mtxtBox.NnsExitCheck = Not blnDown
                                         End Sub
        AddHandler mcntFP.cntFkey_Down, Sub(intKey) lstEvent.Add("Down" & intKey)
        AddHandler mtxtBox.LostFocus, Sub() lstEvent.Add("Lost" & mtxtBox.NnsErrValue)
        mcntFP.mcntFPintF_FUNC(3) = True
        mcntFP.cntsubFP_Disp(1)
        mtxtBox.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        mtxtBox.Focus()
        mtxtBox.Text = "99"
        Dim btnKey As Control = mcntFP.Controls("btnFkey3")
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        ' OnMouseDown and OnMouseUp are protected, so they are called through reflection to stand
        ' in for a click; cntFkey_Down is expected between the two mouse events.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(btnKey, {e})
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(btnKey, {e})
        Assert.Equal(New String() {"MouseTrue3", "Down3", "MouseFalse3"}, lstEvent.ToArray())
        Assert.True(mtxtBox.Focused)
    End Sub

End Class
