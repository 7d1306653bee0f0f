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

    ' Oracle 接続の代替（PostgreSQL へ接続する）
    Public Class OracleConnection

        Private mstrConnectionString As String
        Friend mcnnPg As NpgsqlConnection

        Public Sub New(ByVal strConnectionString As String)
            mstrConnectionString = strConnectionString
        End Sub

        Public Sub Open()
            If mcnnPg Is Nothing Then
                mcnnPg = New NpgsqlConnection(fncToNpgsql(mstrConnectionString))
            End If
            mcnnPg.Open()
        End Sub

        Public Sub Close()
            If Not mcnnPg Is Nothing Then
                mcnnPg.Close()
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :"Data Source=host:port/db;User Id=u;Password=p" を Npgsql の接続文字列へ変換
        '----------------------------------------------------------------------------
        Friend Shared Function fncToNpgsql(ByVal strOracle As String) As String
            Dim objBuilder As New NpgsqlConnectionStringBuilder()
            Dim strPart As String
            Dim intEq As Integer
            Dim intPos As Integer
            Dim strKey As String
            Dim strVal As String
            '
            For Each strPart In strOracle.Split(";"c)
                intEq = strPart.IndexOf("="c)
                If intEq < 0 Then Continue For
                strKey = strPart.Substring(0, intEq).Trim().ToUpperInvariant()
                strVal = strPart.Substring(intEq + 1).Trim()
                Select Case strKey
                    ' Only the host:port/database form is split here; the real client also accepts
                    ' a TNS alias, which this stub would pass on unchanged as a host name.
                    Case "DATA SOURCE"
                        intPos = strVal.IndexOf("/"c)
                        If intPos >= 0 Then
                            objBuilder.Database = strVal.Substring(intPos + 1)
                            strVal = strVal.Substring(0, intPos)
                        End If
                        intPos = strVal.IndexOf(":"c)
                        If intPos >= 0 Then
                            objBuilder.Port = CInt(strVal.Substring(intPos + 1))
                            strVal = strVal.Substring(0, intPos)
                        End If
                        objBuilder.Host = strVal
                    Case "USER ID"
                        objBuilder.Username = strVal
                    Case "PASSWORD"
                        objBuilder.Password = strVal
                End Select
            Next
            Return objBuilder.ConnectionString
        End Function
    End Class

    ' Oracle コマンドの代替
    Public Class OracleCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New(ByVal strSQL As String, ByVal cnn As OracleConnection)
            CommandText = strSQL
            Connection = cnn
        End Sub

        Friend Function fncPg() As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(CommandText, Connection.mcnnPg)
            Dim prm As OracleParameter
            '
            For Each prm In Parameters
                cmd.Parameters.AddWithValue(prm.ParameterName.TrimStart(":"c), prm.Value)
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

        ''' <summary>
        ''' Dispose does nothing in this stub, while the real OracleCommand is a Component whose
        ''' Dispose releases it.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Oracle パラメータの代替（名前と値）
    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    ' パラメータの集まり
    Public Class OracleParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OracleParameter)

        Public Function AddWithValue(ByVal strName As String, ByVal objValue As Object) As OracleParameter
            Dim prm As New OracleParameter
            '
            prm.ParameterName = strName
            prm.Value = objValue
            Add(prm)
            Return prm
        End Function
    End Class

    ' Oracle データリーダーの代替（列名は大文字）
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

        Public Sub Dispose() Implements IDisposable.Dispose
            mrdr.Dispose()
        End Sub
    End Class

    ' Oracle データアダプターの代替（Fill だけ）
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
            ' Renames every column of the table to upper case, including columns the table had
            ' before Fill; the real OracleDataAdapter keeps the names as the table and the query
            ' give them.
            For Each col As DataColumn In dtb.Columns
                col.ColumnName = col.ColumnName.ToUpperInvariant()
            Next
            Return intRtn
        End Function
    End Class

End Namespace
