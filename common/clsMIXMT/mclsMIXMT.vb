Namespace clsMIXMT

    ''' <summary>
    ''' ミックスマッチマスター（MIXMT、店舗ごと）
    ''' </summary>
    Public Class mclsMIXMT
        Inherits clsMASTER.mclsMASTER_TENPO

        Public Sub New()
            ' Table name for the inherited per-store list, filtered by mintTENPO unless it is 0.
            MyBase.New("MIXMT")
        End Sub

    End Class

End Namespace
