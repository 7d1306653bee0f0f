Namespace cls共通

    ''' <summary>
    ''' 会計カレンダー：年月度（yyyymm）の範囲を締日で日付（yyyymmdd）の範囲にする。
    ''' </summary>
    Public Class mCls日付管理

        Public mint期首 As Integer                  '期首月
        Public mint締日 As Integer                  '締日（0 は月末）
        Public mintStart年月度 As Integer           'yyyymm
        Public mintEnd年月度 As Integer             'yyyymm
        Public mintStart年日付 As Integer           'yyyymmdd
        Public mintEnd年日付 As Integer             'yyyymmdd

        Public Function Fnc年月範囲取得() As Boolean
            Return False
        End Function

    End Class

End Namespace
