Namespace clsTENPO

    ''' <summary>
    ''' 店舗マスター（TENPO）
    ''' </summary>
    Public Class mclsTENPO
        Inherits clsMASTER.mclsMASTER_NM

        Public Sub New()
            ' Table name for the inherited list of codes and names per company.
            MyBase.New("TENPO")
        End Sub

    End Class

End Namespace
