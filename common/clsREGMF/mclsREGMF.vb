Namespace clsREGMF

    ''' <summary>
    ''' レジマスター（REGMF、店舗ごと）
    ''' </summary>
    Public Class mclsREGMF
        Inherits clsMASTER.mclsMASTER_TENPO

        Public Sub New()
            ' Sets the table that the inherited per-store code-and-name query reads, filtered by
            ' store.
            MyBase.New("REGMF")
        End Sub

    End Class

End Namespace
