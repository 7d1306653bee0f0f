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

        Public mintKaisya As Integer                                '会社コード（カードコード検索用）
        Public mudtKMF() As Data = New Data(0) {}

        '----------------------------------------------------------------------------
        '機能      :会社（mintKaisya）とカードコードで顧客を探し、mudtKMF(0) へ入れる
        '戻り値    :True - 顧客あり / False - 顧客なし
        '----------------------------------------------------------------------------
        Public Function fncGetByCCD(ByVal lngCd As Long) As Boolean
            Dim row As DataRow = pfcSQL_Row("SELECT KAISYA, CD, NM FROM KMF WHERE KAISYA = :KAISYA AND CCD = :CCD",
                                            ":KAISYA", mintKaisya, ":CCD", lngCd)
            If row Is Nothing Then
                Return False
            End If
            mudtKMF(0).mintKAISYA = CInt(row("KAISYA"))
            mudtKMF(0).mlngCD = CLng(row("CD"))
            mudtKMF(0).mstrNM = CStr(row("NM"))
            Return True
        End Function

        '----------------------------------------------------------------------------
        '機能      :mudtKMF(0) の会社と顧客コードで顧客を探し、名前（mstrNM）を入れる
        '戻り値    :True - 顧客あり / False - 顧客なし
        '----------------------------------------------------------------------------
        Public Function fnc顧客_get() As Boolean
            Dim row As DataRow = pfcSQL_Row("SELECT NM FROM KMF WHERE KAISYA = :KAISYA AND CD = :CD",
                                            ":KAISYA", mudtKMF(0).mintKAISYA, ":CD", mudtKMF(0).mlngCD)
            If row Is Nothing Then
                Return False
            End If
            mudtKMF(0).mstrNM = CStr(row("NM"))
            Return True
        End Function

    End Class

End Namespace
