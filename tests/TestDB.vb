Imports System.IO

''' <summary>テスト共通：出力フォルダの INI（src/INI の写し）で開始・接続した mclsCommDB</summary>
Public Module TestDB

    Public Function fncAplPath() As String
        ' The copied INI folder sits next to the test assembly, so this folder is used as the
        ' start path.
        Return Path.GetDirectoryName(GetType(TestDB).Assembly.Location)
    End Function

    Public Function fncOpen() As clsCommDB.mclsCommDB
        Dim objDB As New clsCommDB.mclsCommDB
        objDB.mstrPATH = fncAplPath()
        ' A failed start or connect fails the calling test here, and the caller closes mcnnMate.
        Assert.True(objDB.pfc共通開始(Nothing))
        Assert.True(objDB.pfcDBOpen())
        Return objDB
    End Function

End Module
