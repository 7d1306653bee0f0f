Imports System.Data.OracleClient

Namespace clsSNAME

    ''' <summary>
    ''' 名称マスター（SNAME、キーは MAIN + SUB。MAIN 2 = 入金区分）
    ''' </summary>
    Public Class mclsSNAME
        Inherits clsMASTER.mclsMASTER_NM

        Public Sub New()
            MyBase.New("SNAME")
        End Sub

        '----------------------------------------------------------------------------
        '機能      :会社の名称を MAIN・SUB 順にデータテーブル（MAIN, SUB, NM）へ入れる
        '戻り値    :True - 1 件以上 / False - 0 件
        '----------------------------------------------------------------------------
        Public Overrides Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            ' Overrides the per-company list because this table is keyed by MAIN and SUB rather
            ' than CD. The result has the columns MAIN, SUB and NM, so callers of this class must
            ' not look for a CD column. Example: all MAIN 2 rows come out together, ordered by
            ' SUB.
            Dim cmd As New OracleCommand("SELECT MAIN, SUB, NM FROM SNAME WHERE KAISYA = :KAISYA ORDER BY MAIN, SUB", mcnnMate)
            '
            cmd.Parameters.AddWithValue(":KAISYA", mintKAISYA)
            Return pfcSQL_Fill(dtb, cmd)
        End Function

    End Class

End Namespace
