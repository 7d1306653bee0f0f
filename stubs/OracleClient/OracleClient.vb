'*******************************************************************************
' 【代替部品】Oracle クライアント (System.Data.OracleClient) の代わり
'   この機械には Oracle データベースが無いため、ローカルの PostgreSQL へ
'   Npgsql で処理を渡す。プロジェクトが呼ぶクラスとメンバーだけを持つ。
'   接続文字列は Oracle 形式 "Data Source=host:port/db;User Id=..;Password=.."
'   のまま受け取り、Npgsql の形式へ変換する。SQL のパラメータは :NAME で書く。
'   列名は Oracle と同じく大文字で返す。
'*******************************************************************************
Imports Npgsql

Namespace System.Data.OracleClient

    ''' <summary>Oracle 接続の代替（PostgreSQL へ接続する）</summary>
    Public Class OracleConnection
        Implements IDisposable

        Private mstrConnectionString As String
        Friend mcnnPg As NpgsqlConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal strConnectionString As String)
            ConnectionString = strConnectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return mstrConnectionString
            End Get
            Set(ByVal value As String)
                mstrConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If mcnnPg Is Nothing Then Return ConnectionState.Closed
                Return mcnnPg.State
            End Get
        End Property

        Public Sub Open()
            If mcnnPg Is Nothing Then mcnnPg = New NpgsqlConnection(fncToNpgsql(mstrConnectionString))
            mcnnPg.Open()
        End Sub

        Public Sub Close()
            If Not mcnnPg Is Nothing Then mcnnPg.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not mcnnPg Is Nothing Then mcnnPg.Dispose()
            mcnnPg = Nothing
        End Sub

        ''' <summary>"Data Source=host:port/db;User Id=u;Password=p" を Npgsql の接続文字列へ変換</summary>
        Friend Shared Function fncToNpgsql(ByVal strOracle As String) As String
            Dim b As New NpgsqlConnectionStringBuilder()
            For Each strPart As String In strOracle.Split(";"c)
                Dim intEq As Integer = strPart.IndexOf("="c)
                If intEq < 0 Then Continue For
                Dim strKey As String = strPart.Substring(0, intEq).Trim().ToUpperInvariant()
                Dim strVal As String = strPart.Substring(intEq + 1).Trim()
                Select Case strKey
                    Case "DATA SOURCE"
                        Dim intSl As Integer = strVal.IndexOf("/"c)
                        If intSl >= 0 Then
                            b.Database = strVal.Substring(intSl + 1)
                            strVal = strVal.Substring(0, intSl)
                        End If
                        Dim intCo As Integer = strVal.IndexOf(":"c)
                        If intCo >= 0 Then
                            b.Port = CInt(strVal.Substring(intCo + 1))
                            strVal = strVal.Substring(0, intCo)
                        End If
                        b.Host = strVal
                    Case "USER ID"
                        b.Username = strVal
                    Case "PASSWORD"
                        b.Password = strVal
                End Select
            Next
            Return b.ConnectionString
        End Function
    End Class

    ''' <summary>Oracle コマンドの代替</summary>
    Public Class OracleCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal strSQL As String, ByVal cnn As OracleConnection)
            CommandText = strSQL
            Connection = cnn
        End Sub

        Friend Function fncPg() As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(CommandText, Connection.mcnnPg)
            For Each p As OracleParameter In Parameters
                cmd.Parameters.AddWithValue(p.ParameterName.TrimStart(":"c), If(p.Value, DBNull.Value))
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(fncPg().ExecuteReader())
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As NpgsqlCommand = fncPg()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As NpgsqlCommand = fncPg()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Oracle パラメータの代替（名前と値）</summary>
    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    ''' <summary>パラメータの集まり</summary>
    Public Class OracleParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OracleParameter)

        Public Function AddWithValue(ByVal strName As String, ByVal objValue As Object) As OracleParameter
            Dim p As New OracleParameter With {.ParameterName = strName, .Value = objValue}
            Add(p)
            Return p
        End Function
    End Class

    ''' <summary>Oracle データリーダーの代替（列名は大文字）</summary>
    Public Class OracleDataReader
        Implements IDisposable

        Private ReadOnly mrdr As NpgsqlDataReader

        Friend Sub New(ByVal rdr As NpgsqlDataReader)
            mrdr = rdr
        End Sub

        Public Function Read() As Boolean
            Return mrdr.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal strName As String) As Object
            Get
                Return mrdr(strName.ToLowerInvariant())
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal intIndex As Integer) As Object
            Get
                Return mrdr(intIndex)
            End Get
        End Property

        Public Function IsDBNull(ByVal intIndex As Integer) As Boolean
            Return mrdr.IsDBNull(intIndex)
        End Function

        Public Sub Close()
            mrdr.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mrdr.Dispose()
        End Sub
    End Class

    ''' <summary>Oracle データアダプターの代替（Fill だけ）</summary>
    Public Class OracleDataAdapter

        Public Property SelectCommand As OracleCommand

        Public Sub New(ByVal cmd As OracleCommand)
            SelectCommand = cmd
        End Sub

        Public Function Fill(ByVal dtb As DataTable) As Integer
            Dim intRtn As Integer
            Using cmd As NpgsqlCommand = SelectCommand.fncPg()
                Using da As New NpgsqlDataAdapter(cmd)
                    intRtn = da.Fill(dtb)
                End Using
            End Using
            For Each col As DataColumn In dtb.Columns
                col.ColumnName = col.ColumnName.ToUpperInvariant()
            Next
            Return intRtn
        End Function
    End Class

End Namespace
