Imports System.Data.OracleClient

Namespace frmMASTER_GET

    ''' <summary>
    ''' マスター検索画面（モーダル）：マスター番号 mintInMaster のコードと名称の一覧から一件選ぶ。
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits Form

        Public mcnnMate As OracleConnection
        Public mobjCmn As New clsCommDB.mclsCommDB

        'インプット
        Public mintInMaster As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        'アウトプット
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String

    End Class

End Namespace
