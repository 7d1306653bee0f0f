Imports System.Data.OracleClient

Namespace clsMASTER

    '-----------------------------------------------------------------------------------
    '機能      :マスタークラス共通：接続と共通処理、SQL（:NAME パラメータ）の実行
    '-----------------------------------------------------------------------------------
    Public MustInherit Class mclsMASTER

        ''' <summary>
        ''' Must be set by the caller before any query method runs, because every command in the
        ''' derived classes is built on it.
        ''' </summary>
        Public mcnnMate As OracleConnection                         'データベース接続（メインから受け取る）
        Public mobjcommDB As New clsCommDB.mclsCommDB               '共通処理（接続はメインが入れる）

        '----------------------------------------------------------------------------
        '機能      :SQL を実行し、結果の行を呼出し側のデータテーブルへ入れる
        '引数      :dtb - 列を作ってあるデータテーブル / cmd - SQL と :NAME パラメータを入れたコマンド
        '戻り値    :True - 1 行以上 / False - 0 行
        '----------------------------------------------------------------------------
        Protected Function pfcSQL_Fill(ByVal dtb As DataTable, ByVal cmd As OracleCommand) As Boolean
            ' Fill returns the number of rows it added, so the result is True from one row up.
            ' When dtb has no columns, the adapter creates them from the result set's column
            ' names.
            Return New OracleDataAdapter(cmd).Fill(dtb) > 0
        End Function

        '----------------------------------------------------------------------------
        '機能      :SQL を実行し、先頭の行を返す
        '戻り値    :先頭の行 / Nothing - 該当なし
        '----------------------------------------------------------------------------
        Protected Function pfcSQL_Row(ByVal cmd As OracleCommand) As DataRow
            ' A fresh table on each call makes Rows(0) the first row of this query, not one left
            ' over from an earlier call.
            Dim dtb As New DataTable
            '
            If pfcSQL_Fill(dtb, cmd) = False Then
                Return Nothing
            End If
            ' Only the first row is returned and any further matching rows are dropped, so callers
            ' rely on the WHERE clause hitting a single key.
            Return dtb.Rows(0)
        End Function

    End Class

    '-----------------------------------------------------------------------------------
    '機能      :会社ごとのコード・名称マスター（表 KAISYA, CD, NM）
    '-----------------------------------------------------------------------------------
    Public MustInherit Class mclsMASTER_NM
        Inherits mclsMASTER

        Public mintKAISYA As Integer                                '会社コード
        ''' <summary>
        ''' Set once by the constructor of each concrete master, e.g. "MAKER" or "TENPO", and
        ''' spliced into the SQL text, because a table name cannot be a bind parameter.
        ''' </summary>
        Protected ReadOnly mstrTABLE As String                      '表名

        Protected Sub New(ByVal strTABLE As String)
            mstrTABLE = strTABLE
        End Sub

        '----------------------------------------------------------------------------
        '機能      :会社のコードと名称をコード順にデータテーブル（CD, NM）へ入れる
        '戻り値    :True - 1 件以上 / False - 0 件
        '----------------------------------------------------------------------------
        Public Overridable Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            ' Example: with mstrTABLE "SIIRE" and mintKAISYA 1, this reads CD and NM of company
            ' 1's rows in SIIRE, ordered by CD.
            Dim cmd As New OracleCommand("SELECT CD, NM FROM " & mstrTABLE & " WHERE KAISYA = :KAISYA ORDER BY CD", mcnnMate)
            '
            cmd.Parameters.AddWithValue(":KAISYA", mintKAISYA)
            Return pfcSQL_Fill(dtb, cmd)
        End Function

    End Class

    '-----------------------------------------------------------------------------------
    '機能      :店舗ごとのコード・名称マスター（表 KAISYA, TENPO, CD, NM）
    '-----------------------------------------------------------------------------------
    Public MustInherit Class mclsMASTER_TENPO
        Inherits mclsMASTER_NM

        ''' <summary>
        ''' Read by the override below to choose between its two queries.
        ''' </summary>
        Public mintTENPO As Integer                                 '店舗コード（0 は全店）

        Protected Sub New(ByVal strTABLE As String)
            MyBase.New(strTABLE)
        End Sub

        '----------------------------------------------------------------------------
        '機能      :会社の店舗（0 は全店）のコードと名称を店舗・コード順にデータテーブル（TENPO, CD, NM）へ入れる
        '戻り値    :True - 1 件以上 / False - 0 件
        '----------------------------------------------------------------------------
        Public Overrides Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Dim cmd As OracleCommand
            '
            If mintTENPO = 0 Then
                ' There is no :TENPO placeholder in this query, so only the company parameter is
                ' bound.
                cmd = New OracleCommand("SELECT TENPO, CD, NM FROM " & mstrTABLE &
                                        " WHERE KAISYA = :KAISYA ORDER BY TENPO, CD", mcnnMate)
            Else
                cmd = New OracleCommand("SELECT TENPO, CD, NM FROM " & mstrTABLE &
                                        " WHERE KAISYA = :KAISYA AND TENPO = :TENPO ORDER BY TENPO, CD", mcnnMate)
                ' Example: mintTENPO 3 returns only store 3's rows ordered by CD, while 0 takes
                ' the branch above and returns every store grouped by TENPO, then CD.
                cmd.Parameters.AddWithValue(":TENPO", mintTENPO)
            End If
            ' Added after the branch so that both queries bind the company in the same way.
            cmd.Parameters.AddWithValue(":KAISYA", mintKAISYA)
            Return pfcSQL_Fill(dtb, cmd)
        End Function

    End Class

End Namespace
