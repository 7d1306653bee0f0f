Namespace cls共通

    ''' <summary>
    ''' パスワード入力画面（モーダル）。Enter で入力値を mintPassWord に取り込んで閉じ、Esc は 0 で閉じる。
    ''' 同じインスタンスを何度も表示するので、表示のたびに空から始める。
    ''' </summary>
    Public Class mFrmPassWord
        Inherits Form

        ''' <summary>
        ''' Read by the caller after ShowDialog returns; it holds 0 after Esc and after an empty or
        ''' unparsable entry.
        ''' </summary>
        Public mintPassWord As Integer              '入力されたパスワード（キャンセルは 0）

        Friend WithEvents lblPassWord As Label
        Friend WithEvents txtPassWord As TextBox

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            lblPassWord = New Label
            txtPassWord = New TextBox
            SuspendLayout()

            lblPassWord.Location = New Point(12, 18)
            lblPassWord.Size = New Size(100, 20)
            lblPassWord.Text = "パスワード"

            txtPassWord.Location = New Point(115, 15)
            txtPassWord.Size = New Size(150, 20)
            txtPassWord.MaxLength = 9
            txtPassWord.PasswordChar = "*"c
            txtPassWord.TextAlign = HorizontalAlignment.Right

            ClientSize = New Size(280, 50)
            Controls.Add(lblPassWord)
            Controls.Add(txtPassWord)
            FormBorderStyle = FormBorderStyle.FixedDialog
            KeyPreview = True
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            Text = "パスワード入力"
            ResumeLayout(False)
            PerformLayout()
        End Sub

        '表示のたびに空にする
        Private Sub mFrmPassWord_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
            If Visible Then
                ' The same instance is shown many times, so the previous entry and result are
                ' cleared each time it becomes visible.
                mintPassWord = 0
                txtPassWord.Text = ""
                ' Focus goes straight to the text box so typing can start without a click.
                ActiveControl = txtPassWord
            End If
        End Sub

        '数字だけ受け付ける
        Private Sub txtPassWord_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPassWord.KeyPress
            ' Control characters such as Backspace pass through; any other non-digit key is
            ' dropped.
            If Not Char.IsControl(e.KeyChar) And (e.KeyChar < "0"c Or e.KeyChar > "9"c) Then e.Handled = True
        End Sub

        '----------------------------------------------------------------------------
        '機能      :Enter - 入力値を取り込んで閉じる / Esc - 0 で閉じる
        '----------------------------------------------------------------------------
        Private Sub mFrmPassWord_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
            Select Case e.KeyCode
                Case Keys.Enter
                    ' MaxLength 9 keeps typed digits within Integer range (at most 999999999). An
                    ' empty box fails TryParse and yields 0, but still with an OK result, unlike
                    ' Esc.
                    If Integer.TryParse(txtPassWord.Text, mintPassWord) = False Then mintPassWord = 0
                    ' Setting DialogResult closes the modal form; KeyPreview lets the form see
                    ' Enter before the text box does.
                    DialogResult = DialogResult.OK
                    e.Handled = True
                Case Keys.Escape
                    mintPassWord = 0
                    DialogResult = DialogResult.Cancel
                    e.Handled = True
            End Select
        End Sub

    End Class

End Namespace
