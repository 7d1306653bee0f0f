Imports System.Data.OracleClient

Namespace Frm特別集計

    ''' <summary>
    ''' 特別集計（このプログラムでは表示しない。接続だけを持つ）
    ''' </summary>
    Public Class mFrm特別集計
        Inherits Form

        ''' <summary>
        ''' The caller sets this. No code in this class reads it.
        ''' </summary>
        Public gcnnMate As OracleConnection

    End Class

End Namespace
