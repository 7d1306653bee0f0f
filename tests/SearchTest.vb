Imports Frmモニター明細

''' <summary>モニター明細の検索（表 34 売上伝票）：呼び出し元（fcGet_Exec）と同じ手順で動かす</summary>
Public Class SearchTest

    ''' <summary>
    ''' The connection is opened when xUnit creates the instance, once per test, and every fnc検索
    ''' call in that test shares it.
    ''' </summary>
    Private ReadOnly mobjDB As clsCommDB.mclsCommDB = fncOpen()

    ''' <summary>条件（項目番号, 自, 至 の組）で検索し、伝票の表を返す</summary>
    Private Function fnc検索(ByVal frm As mFrmモニター明細, ByVal ParamArray lng条件() As Long) As DataTable
        Dim blnTimeout As Boolean = False
        ' This is a 10-second watchdog: if the form does not close itself after searching, the
        ' Tick closes it and sets blnTimeout, failing the test instead of hanging.
        Dim tmr As New Timer With {.Interval = 10000}
        AddHandler tmr.Tick, Sub()
                                 blnTimeout = True
                                 frm.Close()
                             End Sub
        frm.gcnnMate = mobjDB.mcnnMate
        ' subPara_new runs before gPara基本 is read, so the conditions below are written into the
        ' arrays it prepares and then assigned back.
        frm.subPara_new()
        Dim para基本() As mFrmモニター明細.基本項目 = frm.gPara基本
        For i As Integer = 0 To UBound(lng条件) Step 3
            para基本(CInt(lng条件(i))).blnWhereFlag = True
            para基本(CInt(lng条件(i))).lngFrom = lng条件(i + 1)
            para基本(CInt(lng条件(i))).lngTo = lng条件(i + 2)
        Next
        For i As Integer = 2 To 60
            frm.gpara取得T(i).blnGetFlag = True
        Next
        frm.gintBaraType = 0
        frm.gintTABLE = 34
        frm.gblnGeT明細 = False
        frm.gblnGet合計 = True
        frm.gblnFrmDisp = True
        frm.gPara基本 = para基本
        tmr.Start()
        frm.ShowDialog()
        tmr.Stop()
        Assert.False(blnTimeout)
        ' The row count the form reports must agree with the table it hands back.
        Assert.Equal(frm.gdtbOutTableT.Rows.Count, frm.gintRowCoT)
        Return frm.gdtbOutTableT
    End Function

    Private Function fnc伝票(ByVal dtb As DataTable) As String
        ' Each slip is reduced to "TENPO-DENP" and sorted as text, so the comparison does not
        ' depend on row order.
        Return String.Join(",", dtb.Rows.Cast(Of DataRow).Select(Function(r) r("TENPO").ToString & "-" & r("DENP").ToString).OrderBy(Function(s) s))
    End Function

    <Fact>
    Public Sub 条件ひとつ_店舗()
        Dim frm As New mFrmモニター明細
        Dim dtb As DataTable = fnc検索(frm, 3, 2, 2)
        Assert.Equal("2-201,2-202,2-203", fnc伝票(dtb))
        '呼び出し元が読む列
        For Each strCol As String In {"TENPO", "DDATE", "DENP", "KYAKU", "TANTO", "KUBN", "DKUBN", "DATA1", "MEMO1"}
            Assert.True(dtb.Columns.Contains(strCol), strCol)
        Next
        Dim row As DataRow = dtb.Select("DENP = 202")(0)
        Assert.Equal(30, CInt(row("KUBN")))
        Assert.Equal(70000L, CLng(row("DATA1")))
        Assert.Equal("３月分", row("MEMO1").ToString)
    End Sub

    <Fact>
    Public Sub 該当なし_列のある空の表と0件()
        Dim frm As New mFrmモニター明細
        Assert.Equal(5, fnc検索(frm, 3, 1, 1).Rows.Count)
        '同じ画面で続けて検索しても前の結果は残らない
        Dim dtb As DataTable = fnc検索(frm, 3, 3, 99999)
        Assert.Equal(0, frm.gintRowCoT)
        Assert.Equal(0, dtb.Rows.Count)
        Assert.True(dtb.Columns.Contains("KUBN"))
    End Sub

End Class
