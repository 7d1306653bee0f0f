Namespace cntFkeyPanel86

    ''' <summary>
    ''' ファンクションキーパネル（設定画面用）。処理は cntFkeyPanel と共通。
    ''' </summary>
    Public Class cntFkeyPanel86
        Inherits cntFkeyPanel.cntFkeyPanel
    End Class

End Namespace
