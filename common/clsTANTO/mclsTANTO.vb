Imports System.Data.OracleClient

Namespace clsTANTO

    ''' <summary>
    ''' 担当者マスター（TANTO）
    ''' </summary>
    Public Class mclsTANTO
        Inherits clsMASTER.mclsMASTER_NM

        ''' <summary>
        ''' This is the lookup key together with the inherited mintKAISYA; set both before calling
        ''' fncTANTO_Check.
        ''' </summary>
        Public mlngCD As Long                                       '担当者コード
        Public mstrTANTO_Name As String                             '担当者名
        Public mintPassWord As Integer                              'パスワード（0 はなし）
        Public mintLevel As Integer                                 '担当レベル

        Public Sub New()
            ' Passes "TANTO" so the inherited company-wide code-and-name list reads this table.
            MyBase.New("TANTO")
        End Sub

        '----------------------------------------------------------------------------
        '機能      :会社（mintKAISYA）と担当者コード（mlngCD）で担当者を探し、名前・パスワード・レベルを入れる
        '戻り値    :True - 担当者あり / False - 担当者なし
        '----------------------------------------------------------------------------
        Public Function fncTANTO_Check() As Boolean
            Dim cmd As New OracleCommand("SELECT NM, PASSWORD, LVL FROM TANTO WHERE KAISYA = :KAISYA AND CD = :CD", mcnnMate)
            Dim row As DataRow
            '
            cmd.Parameters.AddWithValue(":KAISYA", mintKAISYA)
            cmd.Parameters.AddWithValue(":CD", mlngCD)
            ' On no match, the early return leaves the name, password and level from any earlier
            ' lookup, so callers must go by the return value.
            row = pfcSQL_Row(cmd)
            If row Is Nothing Then
                Return False
            End If
            mstrTANTO_Name = CStr(row("NM"))
            ' Read as Integer, the same type that mFrmPassWord.mintPassWord delivers.
            mintPassWord = CInt(row("PASSWORD"))
            mintLevel = CInt(row("LVL"))
            Return True
        End Function

    End Class

End Namespace
