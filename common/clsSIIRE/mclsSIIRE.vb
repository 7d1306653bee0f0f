Namespace clsSIIRE

    ''' <summary>
    ''' 仕入先マスター（SIIRE）
    ''' </summary>
    Public Class mclsSIIRE
        Inherits clsMASTER.mclsMASTER_NM

        Public Sub New()
            ' Passes the table name used by the inherited company-wide code and name list.
            MyBase.New("SIIRE")
        End Sub

    End Class

End Namespace
