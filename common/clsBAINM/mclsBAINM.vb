Namespace clsBAINM

    ''' <summary>
    ''' 売価変更名マスター（BAINM、店舗ごと）
    ''' </summary>
    Public Class mclsBAINM
        Inherits clsMASTER.mclsMASTER_TENPO

        ''' <summary>
        ''' The only member. It passes "BAINM" to the base class constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New("BAINM")
        End Sub

    End Class

End Namespace
