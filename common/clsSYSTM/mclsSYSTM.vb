Imports System.Data.OracleClient

Namespace clsSYSTM

    ''' <summary>
    ''' システムマスター（SYSTM、会社ごとに１行）
    ''' </summary>
    Public Class mclsSYSTM
        Inherits clsMASTER.mclsMASTER

        ''' <summary>システム設定</summary>
        Public Structure Data
            Public mintKAISYA As Integer                            '会社コード
            Public mintHAJIME As Integer                            '期首月
            Public mintSIME As Integer                              '締日（0 は月末）
        End Structure

        ''' <summary>
        ''' Holds one company's settings: fill mintKAISYA of element 0, then call fncシステム_get.
        ''' </summary>
        Public mudtSYSTM() As Data = New Data(0) {}

        '----------------------------------------------------------------------------
        '機能      :mudtSYSTM(0) の会社の期首月と締日を入れる
        '戻り値    :True - あり / False - なし
        '----------------------------------------------------------------------------
        Public Function fncシステム_get() As Boolean
            ' Only the first returned row is used, because pfcSQL_Row drops the rest.
            Dim cmd As New OracleCommand("SELECT HAJIME, SIME FROM SYSTM WHERE KAISYA = :KAISYA", mcnnMate)
            Dim row As DataRow
            '
            cmd.Parameters.AddWithValue(":KAISYA", mudtSYSTM(0).mintKAISYA)
            row = pfcSQL_Row(cmd)
            If row Is Nothing Then
                Return False
            End If
            ' When no row exists, both values stay as they were before the call.
            mudtSYSTM(0).mintHAJIME = CInt(row("HAJIME"))
            ' Follows the same convention as mCls日付管理.mint締日, where 0 or a day past the month's
            ' length both mean closing at month end.
            mudtSYSTM(0).mintSIME = CInt(row("SIME"))
            Return True
        End Function

    End Class

End Namespace
