Namespace clsCLASS

    ''' <summary>
    ''' クラスマスター（CLASS）
    ''' </summary>
    Public Class mclsCLASS
        Inherits clsMASTER.mclsMASTER_NM

        ''' <summary>
        ''' The only member. It passes "CLASS" to the base constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New("CLASS")
        End Sub

    End Class

End Namespace
