Imports System.Data.OracleClient

Namespace Frm集計明細

    ''' <summary>
    ''' 集計明細（このプログラムでは表示しない。接続と条件の構造体だけを持つ）
    ''' </summary>
    Public Class mFrm集計明細
        Inherits Form

        ''' <summary>検索条件（項目番号ごと）</summary>
        Public Structure 基本項目
            ''' <summary>
            ''' Marks whether the item's From–To range applies. No code in this class reads it.
            ''' </summary>
            Public blnWhereFlag As Boolean
            ''' <summary>
            ''' The lower and upper ends of the item's range are held as Long values.
            ''' </summary>
            Public lngFrom As Long
            Public lngTo As Long
        End Structure

        ''' <summary>明細項目（内容はこのプログラムからは使われない）</summary>
        Public Structure 明細項目
            Public blnFlag As Boolean
        End Structure

        ''' <summary>取得項目（内容はこのプログラムからは使われない）</summary>
        Public Structure 取得項目
            Public blnGetFlag As Boolean
        End Structure

        ''' <summary>ソート項目（内容はこのプログラムからは使われない）</summary>
        Public Structure ソート項目
            Public intOrderBy As Integer
        End Structure

        ''' <summary>
        ''' The caller sets this connection. Nothing else in this class uses it; the class only
        ''' supplies the structures above.
        ''' </summary>
        Public gcnnMate As OracleConnection

    End Class

End Namespace
