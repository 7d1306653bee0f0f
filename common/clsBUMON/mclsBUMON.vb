Namespace clsBUMON

    ''' <summary>
    ''' 部門マスター（BUMON）
    ''' </summary>
    Public Class mclsBUMON
        Inherits clsMASTER.mclsMASTER_NM

        ''' <summary>
        ''' The only member. It passes "BUMON" to the base constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New("BUMON")
        End Sub

    End Class

End Namespace
