' Binds the inherited mclsMASTER_NM behaviour to the fixed identifier "DBNRI" through its
' constructor.
Namespace clsDBNRI

    ''' <summary>
    ''' 大分類マスター（DBNRI）
    ''' </summary>
    Public Class mclsDBNRI
        Inherits clsMASTER.mclsMASTER_NM

        Public Sub New()
            MyBase.New("DBNRI")
        End Sub

    End Class

End Namespace
