Namespace clsMAKER

    ''' <summary>
    ''' メーカーマスター（MAKER）
    ''' </summary>
    Public Class mclsMAKER
        Inherits clsMASTER.mclsMASTER_NM

        Public Sub New()
            ' Passes "MAKER" as the table that the inherited code-and-name list reads.
            MyBase.New("MAKER")
        End Sub

    End Class

End Namespace
