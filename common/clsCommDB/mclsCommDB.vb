Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports System.Data.OracleClient

Namespace clsCommDB

    '-----------------------------------------------------------------------------------
    '機能      :初期設定（INI\初期設定.xml）の内容。項目はすべて文字列で持つ
    '-----------------------------------------------------------------------------------
    Public Class cls初期設定
        ''' <summary>
        ''' XmlSerializer writes each public field as an element named after the field. Renaming a
        ''' field means the value stored under the old name is no longer read.
        ''' </summary>
        Public Xml会社 As String
        Public Xml店舗 As String
        Public Xml名称 As String
        Public Xml端末 As String
        Public Xml端末名称 As String
        Public Xml担当者 As String
        Public Xml複数起動 As String
        ''' <summary>
        ''' pfcDBOpen uses this as the OracleConnection connection string.
        ''' </summary>
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As String
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As String
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        ''' <summary>
        ''' pfc共通開始 copies this and XmlLOG into mstrLOG_Path and mstrMs_Log.
        ''' </summary>
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As String
        Public Xml担当Level As String
        Public XmlメンテMode As String
        Public Xml実行チェック As String
        Public XmlSuperPassWord As String
        Public XmlPrintNo As String
        Public Xml検索 As String
        Public Xml処理店舗 As String
        Public Xmlプリンター As String
        Public Xml下代表示 As String
    End Class

    '-----------------------------------------------------------------------------------
    '機能      :共通処理：初期設定の読み書き、データベース接続、システム日付、メッセージ、ＣＳＶ書出し
    '-----------------------------------------------------------------------------------
    Public Class mclsCommDB

        ''' <summary>
        ''' Appended directly to mstrPATH, which must be set before pfc共通開始 or psb共通終了 is called.
        ''' </summary>
        Public Const C_初期設定ファイル As String = "\INI\初期設定.xml"

        Public mstrPATH As String                   'アプリケーションのパス
        Public mcnnMate As OracleConnection         'データベース接続
        Public mstrLOG_Path As String
        Public mstrMs_Log As String
        ''' <summary>
        ''' Filled by pfcGetSysdate from the database server, not from the local clock.
        ''' </summary>
        Public mintSYSDATE As Integer               'yyyymmdd
        ''' <summary>
        ''' Held as a number, so 09:30:05 is stored as 93005.
        ''' </summary>
        Public mintSYSDATE_Time As Integer          'hhmmss
        Public Xml初期設定 As New cls初期設定
        ''' <summary>
        ''' Emptied at the start of each FncGET_MSG call.
        ''' </summary>
        Public mstrMsg_1 As String                  'FncGET_MSG の結果

        'ＣＳＶ書出し（インプット）
        Public mstrCSV_Write_Title As String
        Public mstrCSV_Write_Path As String
        Public mstrCSV_Write_Name As String
        Public mstrCSV_Write_Filter As String
        ''' <summary>
        ''' An extension such as ".csv" that fncFile_Name_Chk adds when it is missing.
        ''' </summary>
        Public mstrCSV_Write_Filter_Chk As String
        'ＣＳＶ書出し（アウトプット）
        Public mstrCSV_Write_File_Name As String
        ''' <summary>
        ''' Set by pfcCSV_Write_Main on every path out of it.
        ''' </summary>
        Public mintCSV_Write_Status As Integer      '0:正常 2:キャンセル 9:エラー

        '----------------------------------------------------------------------------
        '機能      :共通開始処理（初期設定ファイルの読込み）
        '戻り値    :True - 正常 / False - 読めない
        '----------------------------------------------------------------------------
        Public Function pfc共通開始(ByVal objArg As Object) As Boolean
            ' objArg is not read.
            Try
                Dim xs As New XmlSerializer(GetType(cls初期設定))
                ' A missing file or invalid XML returns False, and Xml初期設定 keeps its previous
                ' object.
                Using sr As New StreamReader(mstrPATH & C_初期設定ファイル, Encoding.UTF8)
                    ' Deserialize builds a new object that replaces the one created at New.
                    Xml初期設定 = CType(xs.Deserialize(sr), cls初期設定)
                End Using
                mstrLOG_Path = Xml初期設定.XmlLOG_PATH
                mstrMs_Log = Xml初期設定.XmlLOG
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '----------------------------------------------------------------------------
        '機能      :共通終了処理（初期設定ファイルの書込み）
        '----------------------------------------------------------------------------
        Public Sub psb共通終了()
            ' Unlike the other methods this has no Try, so a write error reaches the caller.
            Dim xs As New XmlSerializer(GetType(cls初期設定))
            ' Overwrites the whole file, writing UTF-8 without a byte-order mark.
            Using sw As New StreamWriter(mstrPATH & C_初期設定ファイル, False, New UTF8Encoding(False))
                xs.Serialize(sw, Xml初期設定)
            End Using
        End Sub

        '----------------------------------------------------------------------------
        '機能      :データベース接続
        '戻り値    :True - 接続 / False - 接続できない
        '----------------------------------------------------------------------------
        Public Function pfcDBOpen() As Boolean
            Try
                ' Each call builds a new connection and stores it in mcnnMate, replacing the
                ' reference held before.
                mcnnMate = New OracleConnection(Xml初期設定.Xmlオラクル)
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '----------------------------------------------------------------------------
        '機能      :データベースのシステム日付・時刻の取得
        '----------------------------------------------------------------------------
        Public Function pfcGetSysdate() As Boolean
            ' DUAL returns one row, and the date and time come from the database server's clock.
            Dim strSQL As String = "SELECT TO_CHAR(CURRENT_TIMESTAMP, 'YYYYMMDD') AS YMD, TO_CHAR(CURRENT_TIMESTAMP, 'HH24MISS') AS HMS FROM DUAL"
            Try
                Using cmd As New OracleCommand(strSQL, mcnnMate)
                    Using rdr As OracleDataReader = cmd.ExecuteReader()
                        If rdr.Read() = False Then Return False
                        ' CInt drops leading zeros: "093005" becomes 93005.
                        mintSYSDATE = CInt(rdr("YMD"))
                        mintSYSDATE_Time = CInt(rdr("HMS"))
                    End Using
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '----------------------------------------------------------------------------
        '機能      :メッセージの取得（mstrMsg_1 へ）
        '戻り値    :True - あり / False - なし
        '----------------------------------------------------------------------------
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            ' The message numbers are bound as parameters.
            Dim strSQL As String = "SELECT MSG FROM MSGMF WHERE NO1 = :NO1 AND NO2 = :NO2"
            mstrMsg_1 = ""
            Try
                Using cmd As New OracleCommand(strSQL, mcnnMate)
                    cmd.Parameters.AddWithValue(":NO1", intNo1)
                    cmd.Parameters.AddWithValue(":NO2", intNo2)
                    Dim objMsg As Object = cmd.ExecuteScalar()
                    ' No matching row makes ExecuteScalar return Nothing. A NULL MSG comes back as
                    ' DBNull, which gives "" and True.
                    If objMsg Is Nothing Then
                        Return False
                    End If
                    mstrMsg_1 = objMsg.ToString()
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '----------------------------------------------------------------------------
        '機能      :ＣＳＶ書出し先の選択（保存ダイアログ）
        '----------------------------------------------------------------------------
        Public Function pfcCSV_Write_Main() As Boolean
            ' Cleared first, so after a cancel or an error the file name is empty.
            mstrCSV_Write_File_Name = ""
            Try
                Using dlg As New SaveFileDialog()
                    dlg.Title = mstrCSV_Write_Title
                    dlg.InitialDirectory = mstrCSV_Write_Path
                    dlg.FileName = mstrCSV_Write_Name
                    dlg.Filter = mstrCSV_Write_Filter
                    ' There is no overwrite warning. A later pfcCSV_Write_Item call with blnAppend
                    ' False replaces the existing file.
                    dlg.OverwritePrompt = False
                    If dlg.ShowDialog() <> DialogResult.OK Then
                        ' 2 means the user cancelled the dialog.
                        mintCSV_Write_Status = 2
                        Return False
                    End If
                    ' The extension is added after the dialog, so the stored name always ends with
                    ' mstrCSV_Write_Filter_Chk.
                    mstrCSV_Write_File_Name = fncFile_Name_Chk(dlg.FileName)
                End Using
                ' Remembers the chosen folder as the starting folder for the next dialog.
                mstrCSV_Write_Path = Path.GetDirectoryName(mstrCSV_Write_File_Name)
                mintCSV_Write_Status = 0
                Return True
            Catch ex As Exception
                mintCSV_Write_Status = 9
                Return False
            End Try
        End Function

        '----------------------------------------------------------------------------
        '機能      :拡張子（mstrCSV_Write_Filter_Chk）が無ければ付ける
        '戻り値    :拡張子の付いたファイル名
        '----------------------------------------------------------------------------
        Private Function fncFile_Name_Chk(ByVal strFile As String) As String
            ' The comparison ignores case: with ".csv", "data" becomes "data.csv" and "DATA.CSV"
            ' stays unchanged.
            If UCase(Right(strFile, Len(mstrCSV_Write_Filter_Chk))) <> UCase(mstrCSV_Write_Filter_Chk) Then
                strFile = strFile & mstrCSV_Write_Filter_Chk
            End If
            Return strFile
        End Function

        '----------------------------------------------------------------------------
        '機能      :ＣＳＶ１行書出し（Shift_JIS）　blnAppend = False で新しいファイル
        '戻り値    :True - 正常 / False - エラー
        '----------------------------------------------------------------------------
        Public Function pfcCSV_Write_Item(ByVal strPGMID As String, ByVal blnAppend As Boolean, ByVal strLine As String) As Boolean
            ' strPGMID is not read. The file is opened and closed for each line, so callers pass
            ' False for the first line and True for every later one.
            Try
                ' strLine is written exactly as given; the caller does any quoting or comma
                ' separation.
                Using sw As New StreamWriter(mstrCSV_Write_File_Name, blnAppend, Encoding.GetEncoding("Shift_JIS"))
                    sw.WriteLine(strLine)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
