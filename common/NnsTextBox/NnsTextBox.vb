Namespace NnsTextBox

    ''' <summary>
    ''' 条件入力ボックス（宣言のみ、処理は後続）
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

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

    End Class

End Namespace
