Imports System.Data.OracleClient

Namespace clsKMF

    ''' <summary>
    ''' 顧客マスター（KMF、CCD はカードコード）
    ''' </summary>
    Public Class mclsKMF
        Inherits clsMASTER.mclsMASTER

        ''' <summary>顧客１件</summary>
        Public Structure Data
            Public mintKAISYA As Integer                            '会社コード
            Public mlngCD As Long                                   '顧客コード
            Public mstrNM As String                                 '顧客名
        End Structure

        ''' <summary>
        ''' Company used only by fncGetByCCD; fnc顧客_get reads mudtKMF(0).mintKAISYA instead, so a
        ''' caller chaining the two must set both.
        ''' </summary>
        Public mintKaisya As Integer                                '会社コード（カードコード検索用）
        ''' <summary>
        ''' One-element array; both lookups read and write element 0 only.
        ''' </summary>
        Public mudtKMF() As Data = New Data(0) {}

        '----------------------------------------------------------------------------
        '機能      :会社（mintKaisya）とカードコードで顧客を探し、顧客コードを mudtKMF(0).mlngCD へ入れる
        '戻り値    :True - 顧客あり / False - 顧客なし
        '----------------------------------------------------------------------------
        Public Function fncGetByCCD(ByVal lngCd As Long) As Boolean
            Dim cmd As New OracleCommand("SELECT CD FROM KMF WHERE KAISYA = :KAISYA AND CCD = :CCD", mcnnMate)
            Dim row As DataRow
            '
            cmd.Parameters.AddWithValue(":KAISYA", mintKaisya)
            cmd.Parameters.AddWithValue(":CCD", lngCd)
            row = pfcSQL_Row(cmd)
            If row Is Nothing Then
                Return False
            End If
            ' Only the customer code is filled here; to get the name, call fnc顧客_get next. If no
            ' row matched, element 0 keeps whatever code it held before.
            mudtKMF(0).mlngCD = CLng(row("CD"))
            Return True
        End Function

        '----------------------------------------------------------------------------
        '機能      :mudtKMF(0) の会社と顧客コードで顧客を探し、名前（mstrNM）を入れる
        '戻り値    :True - 顧客あり / False - 顧客なし
        '----------------------------------------------------------------------------
        Public Function fnc顧客_get() As Boolean
            Dim cmd As New OracleCommand("SELECT NM FROM KMF WHERE KAISYA = :KAISYA AND CD = :CD", mcnnMate)
            Dim row As DataRow
            '
            cmd.Parameters.AddWithValue(":KAISYA", mudtKMF(0).mintKAISYA)
            ' Company and code must be put into mudtKMF(0) before the call, since together they
            ' form the lookup key.
            cmd.Parameters.AddWithValue(":CD", mudtKMF(0).mlngCD)
            row = pfcSQL_Row(cmd)
            If row Is Nothing Then
                Return False
            End If
            ' When no row matches, the earlier return leaves mstrNM with its previous value, so
            ' check the return value rather than the name.
            mudtKMF(0).mstrNM = CStr(row("NM"))
            Return True
        End Function

    End Class

End Namespace
