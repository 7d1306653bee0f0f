Imports System.Data.OracleClient

Namespace clsSYOHN

    ''' <summary>
    ''' 商品マスター（SYOHN、店舗ごと）
    ''' </summary>
    Public Class mclsSYOHN
        Inherits clsMASTER.mclsMASTER

        ''' <summary>商品１件</summary>
        Public Structure Data
            Public mintKAISYA As Integer                            '会社コード
            Public mintTENPO As Integer                             '店舗コード
            Public mlngCD As Long                                   '商品コード
            Public mstrNM As String                                 '商品名
        End Structure

        ''' <summary>
        ''' One-element array; fnc商品_get reads its key from element 0 and writes the name back into
        ''' it.
        ''' </summary>
        Public mudtSYOHN() As Data = New Data(0) {}

        '----------------------------------------------------------------------------
        '機能      :mudtSYOHN(0) の会社・店舗・商品コードで商品を探し、名前（mstrNM）を入れる
        '戻り値    :True - 商品あり / False - 商品なし
        '----------------------------------------------------------------------------
        Public Function fnc商品_get() As Boolean
            ' The key is company, store and code together, so the same code under another store is
            ' a different product.
            Dim cmd As New OracleCommand("SELECT NM FROM SYOHN WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND CD = :CD", mcnnMate)
            Dim row As DataRow
            '
            cmd.Parameters.AddWithValue(":KAISYA", mudtSYOHN(0).mintKAISYA)
            cmd.Parameters.AddWithValue(":TENPO", mudtSYOHN(0).mintTENPO)
            cmd.Parameters.AddWithValue(":CD", mudtSYOHN(0).mlngCD)
            ' mintKAISYA, mintTENPO and mlngCD of element 0 must be set before the call.
            row = pfcSQL_Row(cmd)
            If row Is Nothing Then
                Return False
            End If
            ' On no match, the early return leaves mstrNM as it was, so only a True result means
            ' the name belongs to this key.
            mudtSYOHN(0).mstrNM = CStr(row("NM"))
            Return True
        End Function

    End Class

End Namespace
