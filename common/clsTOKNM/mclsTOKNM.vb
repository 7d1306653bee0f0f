Namespace clsTOKNM

    ''' <summary>
    ''' 特売名マスター（TOKNM、店舗ごと）
    ''' </summary>
    Public Class mclsTOKNM
        Inherits clsMASTER.mclsMASTER_TENPO

        Public Sub New()
            ' Table name for the inherited per-store list; mintTENPO 0 lists all stores.
            MyBase.New("TOKNM")
        End Sub

    End Class

End Namespace
