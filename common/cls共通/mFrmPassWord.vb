Namespace cls共通

    ''' <summary>
    ''' パスワード入力画面（モーダル）。Enter で入力値を mintPassWord に取り込んで閉じ、Esc は 0 で閉じる。
    ''' </summary>
    Public Class mFrmPassWord
        Inherits Form

        Public mintPassWord As Integer              '入力されたパスワード（キャンセルは 0）

    End Class

End Namespace
