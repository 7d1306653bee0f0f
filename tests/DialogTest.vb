Imports System.Collections.Generic
Imports System.Linq

''' <summary>パスワード入力・マスター検索の画面と会計カレンダー</summary>
Public Class DialogTest

    ''' <summary>キー入力を保護メソッド経由で送るためのパスワード画面</summary>
    Private Class TestPassWord
        Inherits cls共通.mFrmPassWord
        ''' <summary>
        ''' Exposes the protected OnKeyDown so a test can press a key as if the form had received
        ''' it.
        ''' </summary>
        Public Sub subKey(ByVal k As Keys)
            OnKeyDown(New KeyEventArgs(k))
        End Sub
    End Class

    Private Class TestMasterGet
        Inherits frmMASTER_GET.mfrmMASTER_GET
        Public Sub subKey(ByVal k As Keys)
            OnKeyDown(New KeyEventArgs(k))
        End Sub
    End Class

    ''' <summary>モーダル表示し、メッセージループの中で act を実行する（閉じなければ次の Tick で閉じる）</summary>
    Private Sub psbShow(ByVal frm As Form, ByVal act As Action)
        ' ShowDialog blocks, but a Windows Forms timer still ticks inside the modal loop: the
        ' first tick, after about 100 ms, runs act, and any later tick closes the form, so the
        ' call returns even when act leaves the dialog open.
        Dim intTick As Integer = 0
        Using tmr As New Timer()
            tmr.Interval = 100
            AddHandler tmr.Tick, Sub()
                                     intTick += 1
                                     If intTick = 1 Then act() Else frm.Close()
                                 End Sub
            tmr.Start()
            frm.ShowDialog()
            tmr.Stop()
        End Using
    End Sub

    <Fact>
    Public Sub パスワード_入力とキャンセル_表示のたびに空()
        Dim frm As New TestPassWord
        Dim txt As TextBox = frm.Controls.OfType(Of TextBox)().First()
        psbShow(frm, Sub()
                         txt.Text = "1234"
                         frm.subKey(Keys.Enter)
                     End Sub)
        Assert.Equal(1234, frm.mintPassWord)

        Dim strAtShow As String = Nothing
        ' The same form is shown again; its text box is expected to be empty at show time, and
        ' Escape leaves mintPassWord at 0 despite the typed "99".
        psbShow(frm, Sub()
                         strAtShow = txt.Text
                         txt.Text = "99"
                         frm.subKey(Keys.Escape)
                     End Sub)
        Assert.Equal("", strAtShow)
        Assert.Equal(0, frm.mintPassWord)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub マスター検索_店舗ごとでないマスター_選択とキャンセル()
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        Dim frm As New TestMasterGet
        frm.mcnnMate = objDB.mcnnMate
        frm.mintInMaster = 3
        frm.mintInKaisya = 1                                    'サンプルデータ：会社 2 の店舗は出ない
        Dim lvw As ListView = frm.Controls.OfType(Of ListView)().First()
        Dim lstCD As New List(Of String)
        psbShow(frm, Sub()
                         For Each lvi As ListViewItem In lvw.Items
                             lstCD.Add(lvi.Text & ":" & lvi.SubItems(1).Text)
                         Next
                         ' Selecting the second row and pressing Enter returns its code 2 and its
                         ' name through mlngOutCD and mstrOutNM.
                         lvw.Items(1).Selected = True
                         frm.subKey(Keys.Enter)
                     End Sub)
        Assert.Equal({"1:本店", "2:駅前店"}, lstCD.ToArray())
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(2L, frm.mlngOutCD)
        Assert.Equal("駅前店", frm.mstrOutNM)

        ' Escape on the reshown form clears mblnOutFlag, while mobjCmn stays set.
        psbShow(frm, Sub() frm.subKey(Keys.Escape))
        Assert.False(frm.mblnOutFlag)
        Assert.NotNull(frm.mobjCmn)
        frm.Dispose()
        objDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub マスター検索_店舗ごとのマスターは店舗で絞る_条件行()
        Dim objDB As clsCommDB.mclsCommDB = fncOpen()
        Dim frm As New TestMasterGet
        frm.mcnnMate = objDB.mcnnMate
        frm.mintInMaster = 4                                    'サンプルデータ：店舗 1 のレジ 1・2、店舗 2 のレジ 1
        frm.mintInKaisya = 1
        frm.mlngInCond1_From = 1
        frm.mlngInCond1_To = 1
        ' Condition 1 limits the list to store 1, and its name and range appear in the single
        ' visible label as "店舗：1 ～ 1".
        frm.mblnInCond1_Flag = True
        frm.mstrInCond1_Name = "店舗"
        Dim lvw As ListView = frm.Controls.OfType(Of ListView)().First()
        Dim lstCD As New List(Of String)
        Dim lstCond As New List(Of String)
        psbShow(frm, Sub()
                         For Each lvi As ListViewItem In lvw.Items
                             lstCD.Add(lvi.Text & ":" & lvi.SubItems(1).Text)
                         Next
                         For Each lbl As Label In frm.Controls.OfType(Of Label)()
                             If lbl.Visible Then lstCond.Add(lbl.Text)
                         Next
                         ' Enter with no row selected is expected to return the first row, code 1.
                         frm.subKey(Keys.Enter)
                     End Sub)
        Assert.Equal({"1:本店１番レジ", "2:本店２番レジ"}, lstCD.ToArray())
        Assert.Equal({"店舗：1 ～ 1"}, lstCond.ToArray())
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(1L, frm.mlngOutCD)
        Assert.Equal("本店１番レジ", frm.mstrOutNM)
        frm.Dispose()
        objDB.mcnnMate.Close()
    End Sub

    ''' <summary>
    ''' Sets up the date manager with mint期首 of 4 and returns the computed range as "start-end" in
    ''' yyyymmdd, or "False" when Fnc年月範囲取得 fails.
    ''' </summary>
    Private Function fnc範囲(ByVal int締日 As Integer, ByVal intStart As Integer, ByVal intEnd As Integer) As String
        Dim cls As New cls共通.mCls日付管理
        cls.mint期首 = 4
        cls.mint締日 = int締日
        cls.mintStart年月度 = intStart
        cls.mintEnd年月度 = intEnd
        If cls.Fnc年月範囲取得() = False Then Return "False"
        Return cls.mintStart年日付 & "-" & cls.mintEnd年日付
    End Function

    <Fact>
    Public Sub 年月範囲_締日_月末_年またぎ_存在しない月()
        ' With closing day 20, month 2024/05 runs from the day after April's closing day,
        ' 2024/04/21, to 2024/05/20; a range starting in January reaches back into December of the
        ' previous year.
        Assert.Equal("20240421-20240520", fnc範囲(20, 202405, 202405))
        Assert.Equal("20231221-20240220", fnc範囲(20, 202401, 202402))
        ' Closing day 0 gives the calendar month, so leap February 2024 ends on the 29th; closing
        ' day 31 ends each month on its last day.
        Assert.Equal("20240201-20240229", fnc範囲(0, 202402, 202402))
        Assert.Equal("20231201-20240131", fnc範囲(31, 202312, 202401))
        '締日 30：2 月は月末締め、3 月は 30 日締め
        Assert.Equal("20240301-20240330", fnc範囲(30, 202403, 202403))
        ' Month 13, month 00 and a start after the end each make Fnc年月範囲取得 return False.
        Assert.Equal("False", fnc範囲(20, 202413, 202413))
        Assert.Equal("False", fnc範囲(20, 202400, 202401))
        Assert.Equal("False", fnc範囲(20, 202405, 202404))
    End Sub

End Class
