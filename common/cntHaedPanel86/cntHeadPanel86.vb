Namespace cntHaedPanel86

    ''' <summary>
    ''' ヘッダーパネル（設定画面用）。処理は cntHeadPanel と共通。
    ''' </summary>
    Public Class cntHeadPanel86
        Inherits cntHaedPanel.cntHeadPanel
    End Class

End Namespace
