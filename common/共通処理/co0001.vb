Namespace 共通処理

    ''' <summary>
    ''' システム共通の定数
    ''' </summary>
    Public Module co0001

        Public Const M_Lng_ON As Long = 1               'フラグ　オン

        Public Const C_NULLSTR As String = ""           '空文字
        Public Const C_ZERO As String = "0"             'ゼロ

        Public Const C_MSG16 As Integer = 16            'メッセージ：開始＞終了
        ''' <summary>
        ''' Holds the same value, 16, as C_MSG16, so the two can be used interchangeably.
        ''' </summary>
        Public Const C_MSG16_16 As Integer = 16

        Public Const C_Copy_可 As Integer = 1           'From→To 複写する
        Public Const C_ToTxt_使用不 As Integer = 1      '項目名のクリックで参照しない

        Public Const C_FocusSet As Integer = 1          'ホーム押下でフォーカス設定中
        ''' <summary>
        ''' The counterpart of C_FocusSet, marking that focus setting is not in progress.
        ''' </summary>
        Public Const C_FocusReset As Integer = 0

        Public Const C_PHASE_INI As Integer = 0         'ホーム押下項目　初期値

        ''' <summary>カーソル移動の可否</summary>
        Public Enum C_カーソル移動許
            ''' <summary>
            ''' This is the only member, so an unassigned variable of this enum holds 0, which has
            ''' no name.
            ''' </summary>
            Move = 1
        End Enum

    End Module

End Namespace
