''' <summary>マスタークラス：名称一覧の取得（会社・店舗）と、担当者・顧客の検索</summary>
Public Class MasterTest

    ''' <summary>
    ''' Builds an empty table in the shape the master classes fill. It has one key column per
    ''' argument, each Integer except a column named "SUB", which is Long, plus a String "NM"
    ''' column. The key columns form a composite primary key in argument order, so fncTable("MAIN",
    ''' "SUB") rows are found with {2, 2L}.
    ''' </summary>
    Private Shared Function fncTable(ByVal ParamArray strKEY() As String) As DataTable
        Dim dtb As New DataTable
        Dim dtcKEY(strKEY.Length - 1) As DataColumn
        For i As Integer = 0 To strKEY.Length - 1
            dtcKEY(i) = dtb.Columns.Add(strKEY(i), If(strKEY(i) = "SUB", GetType(Long), GetType(Integer)))
        Next
        ' Rows.Find at the callers needs this key; a lookup on a table without a primary key
        ' throws instead of returning a row.
        dtb.PrimaryKey = dtcKEY
        dtb.Columns.Add("NM", GetType(String))
        Return dtb
    End Function

    <Fact>
    Public Sub 名称一覧_会社のコード順()
        ' fncOpen opens a new connection on each call, so each test closes mcnnMate itself at the
        ' end.
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        Dim objTenpo As New clsTENPO.mclsTENPO With {.mcnnMate = objDB.mcnnMate, .mintKAISYA = 1}
        Dim dtb As DataTable = fncTable("CD")
        Assert.True(objTenpo.fncSQL_DataTable_Index_Get(dtb))
        ' Company 1 has two shops, and row 0 holding CD 1 shows that the list comes back in code
        ' order.
        Assert.Equal(2, dtb.Rows.Count)
        Assert.Equal(1, dtb.Rows(0)("CD"))
        Assert.Equal("駅前店", dtb.Rows.Find(2)("NM"))

        Dim objSname As New clsSNAME.mclsSNAME With {.mcnnMate = objDB.mcnnMate, .mintKaisya = 1}
        Dim dtbSname As DataTable = fncTable("MAIN", "SUB")
        objSname.fncSQL_DataTable_Index_Get(dtbSname)
        Assert.Equal("別名称", dtbSname.Rows(0)("NM"))
        ' The key values must match the column types: Integer 2 for MAIN and Long 2L for SUB.
        Assert.Equal("振込", dtbSname.Rows.Find(New Object() {2, 2L})("NM"))
        objDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub 店舗ごとの名称一覧_一店舗と全店()
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        Dim objRegmf As New clsREGMF.mclsREGMF With {.mcnnMate = objDB.mcnnMate, .mintKaisya = 1, .mintTenpo = 2}
        Dim dtb As DataTable = fncTable("TENPO", "CD")
        objRegmf.fncSQL_DataTable_Index_Get(dtb)
        Assert.Equal(1, dtb.Rows.Count)
        Assert.Equal("駅前店１番レジ", dtb.Rows.Find(New Object() {2, 1})("NM"))

        ' With the shop set to 0, the same object lists registers of every shop, so the rows are
        ' filled into a fresh table rather than added to the one-shop result.
        objRegmf.mintTenpo = 0
        Dim dtbAll As DataTable = fncTable("TENPO", "CD")
        objRegmf.fncSQL_DataTable_Index_Get(dtbAll)
        Assert.Equal(3, dtbAll.Rows.Count)
        ' Rows are ordered by shop, then register code: row 1 is still a shop-1 register, and row
        ' 2 is the first row for shop 2.
        Assert.Equal("本店２番レジ", dtbAll.Rows(1)("NM"))
        Assert.Equal(2, dtbAll.Rows(2)("TENPO"))
        objDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub 担当者チェック()
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        Dim objTanto As New clsTANTO.mclsTANTO With {.mcnnMate = objDB.mcnnMate, .mintKAISYA = 1, .mlngCD = 2}
        ' fncTANTO_Check looks up code mlngCD and fills the name, password and level fields; an
        ' unknown code such as 99 returns False.
        Assert.True(objTanto.fncTANTO_Check())
        Assert.Equal("鈴木　花子", objTanto.mstrTANTO_Name)
        Assert.Equal(1234, objTanto.mintPassWord)
        Assert.Equal(5, objTanto.mintLevel)
        objTanto.mlngCD = 99
        Assert.False(objTanto.fncTANTO_Check())
        objDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub 顧客_カードコードから名前()
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        Dim objKmf As New clsKMF.mclsKMF With {.mcnnMate = objDB.mcnnMate, .mintKaisya = 1}
        ' Both lookups read and write element 0 of mudtKMF, so the array must hold one element
        ' first.
        objKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
        ' A card code is resolved to the customer code stored in element 0, and an unmatched card
        ' code returns False.
        Assert.True(objKmf.fncGetByCCD(900002))
        Assert.Equal(1002L, objKmf.mudtKMF(0).mlngCD)
        Assert.False(objKmf.fncGetByCCD(123))

        objKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
        objKmf.mudtKMF(0).mintKAISYA = 1
        objKmf.mudtKMF(0).mlngCD = 1003
        ' fnc顧客_get uses the company and code already in element 0 as its key and writes the name
        ' back into the same element; code 0 finds nothing.
        Assert.True(objKmf.fnc顧客_get())
        Assert.Equal("高橋食堂", objKmf.mudtKMF(0).mstrNM)
        objKmf.mudtKMF(0).mlngCD = 0
        Assert.False(objKmf.fnc顧客_get())
        objDB.mcnnMate.Close()
    End Sub

End Class
