Imports System.IO
Imports System.Text

Public Class clsCommDBTest

    <Fact>
    Public Sub 開始_接続_日付_メッセージ()
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        ' These values come from the INI copied into the output folder.
        Assert.Equal("1", objDB.Xml初期設定.Xml会社)
        Assert.Equal("/tmp", objDB.mstrLOG_Path)
        Assert.True(objDB.pfcGetSysdate())
        ' mintSYSDATE holds the date as a yyyyMMdd integer and mintSYSDATE_Time holds the time as
        ' HHmmss, hence the range 0 to 235959.
        Assert.Equal(CInt(Date.Now.ToString("yyyyMMdd")), objDB.mintSYSDATE)
        Assert.InRange(objDB.mintSYSDATE_Time, 0, 235959)
        Assert.True(objDB.FncGET_MSG(15, 15))
        Assert.Equal("該当するデータがありません。", objDB.mstrMsg_1)
        ' A failed lookup returns False and leaves mstrMsg_1 as "", not the previous message.
        Assert.False(objDB.FncGET_MSG(15, 16))
        Assert.Equal("", objDB.mstrMsg_1)
        objDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub 設定ファイルが無い_接続できない()
        Dim objDB As New clsCommDB.mclsCommDB
        objDB.mstrPATH = Path.Combine(Path.GetTempPath(), "MT0902_none")
        Assert.False(objDB.pfc共通開始(Nothing))
        ' Even with a connection string set by hand, an unreachable database makes pfcDBOpen
        ' return False rather than throw.
        objDB.Xml初期設定.Xmlオラクル = "Data Source=127.0.0.1:5432/mt0902;User Id=mt0902;Password=wrong"
        Assert.False(objDB.pfcDBOpen())
    End Sub

    <Fact>
    Public Sub 設定の書き戻し()
        ' A unique temporary folder with its own INI copy keeps the write-back from touching the
        ' shared copy in the output folder.
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "MT0902_ini_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(strDir, "INI"))
        File.Copy(Path.Combine(fncAplPath(), "INI", "初期設定.xml"), Path.Combine(strDir, "INI", "初期設定.xml"))
        Dim objDB As New clsCommDB.mclsCommDB
        objDB.mstrPATH = strDir
        Assert.True(objDB.pfc共通開始(Nothing))
        objDB.Xml初期設定.Xml担当者 = "00002"
        ' psb共通終了 writes the settings back, so a second object started on the same folder reads
        ' the new person code and the unchanged connection string.
        objDB.psb共通終了()
        Dim objDB2 As New clsCommDB.mclsCommDB
        objDB2.mstrPATH = strDir
        Assert.True(objDB2.pfc共通開始(Nothing))
        Assert.Equal("00002", objDB2.Xml初期設定.Xml担当者)
        Assert.Equal(objDB.Xml初期設定.Xmlオラクル, objDB2.Xml初期設定.Xmlオラクル)
        Directory.Delete(strDir, True)
    End Sub

    <Fact>
    Public Sub CSV行の書出しはShift_JISで新規と追加()
        Dim objDB As New clsCommDB.mclsCommDB
        objDB.mstrCSV_Write_File_Name = Path.Combine(Path.GetTempPath(), "MT0902_" & Guid.NewGuid().ToString("N") & ".csv")
        Assert.True(objDB.pfcCSV_Write_Item("MT0902", True, "古い行"))
        ' False starts the file over, discarding the line written first; True appends, and each
        ' item is written as one line ending in Environment.NewLine.
        Assert.True(objDB.pfcCSV_Write_Item("MT0902", False, "店舗,金額"))
        Assert.True(objDB.pfcCSV_Write_Item("MT0902", True, "1,500"))
        Dim strAll As String = File.ReadAllText(objDB.mstrCSV_Write_File_Name, Encoding.GetEncoding("Shift_JIS"))
        Assert.Equal("店舗,金額" & Environment.NewLine & "1,500" & Environment.NewLine, strAll)
        File.Delete(objDB.mstrCSV_Write_File_Name)
        objDB.mstrCSV_Write_File_Name = Path.Combine(Path.GetTempPath(), "no_such_dir_MT0902", "x.csv")
        ' A missing directory makes the write return False.
        Assert.False(objDB.pfcCSV_Write_Item("MT0902", False, "x"))
    End Sub

End Class
