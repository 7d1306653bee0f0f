Namespace clsBUNRI

    ''' <summary>
    ''' 分類マスター（BUNRI）
    ''' </summary>
    Public Class mclsBUNRI
        Inherits clsMASTER.mclsMASTER_NM

        ''' <summary>
        ''' The only member. It passes "BUNRI" to the base constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New("BUNRI")
        End Sub

    End Class

End Namespace
