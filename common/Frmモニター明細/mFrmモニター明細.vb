Imports System.Data.OracleClient

Namespace Frmモニター明細

    ''' <summary>
    ''' モニター明細：画面の条件で伝票を検索し、結果の表を返す（検索中は小さな枠を表示）
    ''' </summary>
    Public Class mFrmモニター明細
        Inherits Form

        ''' <summary>検索条件（項目番号ごと）</summary>
        Public Structure 基本項目
            Public blnWhereFlag As Boolean      '条件にするか
            Public lngFrom As Long              '範囲　自
            Public lngTo As Long                '範囲　至
            Public intOrderBy As Integer        '並び順（0 = 並べない）
        End Structure

        ''' <summary>取得する列（DATAn）</summary>
        Public Structure 取得項目
            Public blnGetFlag As Boolean
        End Structure

        Public gcnnMate As OracleConnection
        Public gPara基本() As 基本項目
        Public gpara取得M() As 取得項目
        Public gpara取得T() As 取得項目
        Public gintBaraType As Integer
        Public gintTABLE As Integer
        Public gblnGeT明細 As Boolean
        Public gblnGet合計 As Boolean
        Public gblnFrmDisp As Boolean
        Public gblnSort As Boolean
        Public gdtbOutTableM As DataTable
        Public gdtbOutTableT As DataTable
        Public gintRowCoM As Integer
        Public gintRowCoT As Integer

        '----------------------------------------------------------------------------
        '機能      :パラメータの初期化
        '----------------------------------------------------------------------------
        Public Sub subPara_new()
            ReDim gPara基本(30)
            ReDim gpara取得M(60)
            ReDim gpara取得T(60)
        End Sub

    End Class

End Namespace
