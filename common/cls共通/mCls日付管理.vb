Namespace cls共通

    ''' <summary>
    ''' 会計カレンダー：年月度（yyyymm）の範囲を締日で日付（yyyymmdd）の範囲にする。
    ''' ひと月は前月の締日の翌日から当月の締日まで。締日 0 か月の日数以上は月末締め。
    ''' </summary>
    Public Class mCls日付管理

        ' 期首月。呼出し側の年月度は暦の年月（画面の年月 yyyy/mm）なので、月の範囲には影響しない。
        Public mint期首 As Integer
        Public mint締日 As Integer                  '締日（0 は月末）
        Public mintStart年月度 As Integer           'yyyymm
        Public mintEnd年月度 As Integer             'yyyymm
        Public mintStart年日付 As Integer           'yyyymmdd
        Public mintEnd年日付 As Integer             'yyyymmdd

        '----------------------------------------------------------------------------
        '機能      :年月度の範囲から日付の範囲を求める（mintStart年日付 / mintEnd年日付 へ）
        '戻り値    :True - 正常 / False - 存在しない年月、または開始 > 終了
        '----------------------------------------------------------------------------
        Public Function Fnc年月範囲取得() As Boolean
            Dim datStart As Date
            Dim datEnd As Date

            ' Cleared first so that a False result always leaves both dates at 0.
            mintStart年日付 = 0
            mintEnd年日付 = 0

            ' yyyymm values compare in calendar order as plain numbers, e.g. 202312 < 202401.
            If mintEnd年月度 < mintStart年月度 Then Return False
            If mintStart年月度 Mod 100 < 1 Or mintStart年月度 Mod 100 > 12 Then Return False
            '開始は前月の締め日の翌日
            If fnc締め日付(mintStart年月度 \ 100, mintStart年月度 Mod 100 - 1, datStart) = False Then Return False
            If fnc締め日付(mintEnd年月度 \ 100, mintEnd年月度 Mod 100, datEnd) = False Then Return False

            ' Example with 締日 20 and 202403 to 202403: the start is 2024-02-20 plus one day,
            ' giving 20240221, and the end is 20240320. With 締日 0 and 202401 to 202403, the range
            ' becomes 20240101 to 20240331.
            datStart = datStart.AddDays(1)
            mintStart年日付 = datStart.Year * 10000 + datStart.Month * 100 + datStart.Day
            mintEnd年日付 = datEnd.Year * 10000 + datEnd.Month * 100 + datEnd.Day
            Return True
        End Function

        '----------------------------------------------------------------------------
        '機能      :年・月（月 0 は前年 12 月）の締め日付
        '戻り値    :True - 正常 / False - 存在しない年月
        '----------------------------------------------------------------------------
        Private Function fnc締め日付(ByVal intYear As Integer, ByVal intMonth As Integer, ByRef datClose As Date) As Boolean
            If intMonth = 0 Then
                intYear = intYear - 1
                intMonth = 12
            End If
            ' Guards Date.DaysInMonth and the Date constructor, which throw for a year outside 1
            ' to 9999 or a month outside 1 to 12.
            If intYear < 1 Or intYear > 9999 Or intMonth < 1 Or intMonth > 12 Then Return False

            Dim intDays As Integer = Date.DaysInMonth(intYear, intMonth)
            ' Example: 締日 30 in February 2023, which has 28 days, closes on the 28th.
            If mint締日 <= 0 Or mint締日 > intDays Then
                datClose = New Date(intYear, intMonth, intDays)
            Else
                datClose = New Date(intYear, intMonth, mint締日)
            End If
            Return True
        End Function

    End Class

End Namespace
