Namespace cntHaedPanel

    ''' <summary>
    ''' ヘッダーパネル（宣言のみ、処理は後続）
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        Public mcntHP_NAME(9) As String

        Public Sub mcntHP_Init()
        End Sub

        Public Sub mcntHP_Disp()
        End Sub

    End Class

End Namespace
