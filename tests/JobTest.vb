Imports System.IO
Imports System.Reflection
Imports MT0902

''' <summary>
''' ジョブのテスト：ModMT0902_Main.main からプログラムを起動し、人が操作するように
''' 画面（キー、入力ボックス、開いたダイアログ）をタイマーから順に動かす
''' </summary>
Public Class JobTest

    ''' <summary>
    ''' One scripted step: 待ち is polled on each timer tick, and 操作 runs once it returns True.
    ''' </summary>
    Private Class 手順
        Public 待ち As Func(Of Boolean)
        Public 操作 As Action
    End Class

    Private mlst手順 As New List(Of 手順)
    Private mint手順 As Integer
    Private mstrErr As String
    Private mdtLimit As Date
    ''' <summary>
    ''' Its handle is created in sub実行, because BeginInvoke needs one.
    ''' </summary>
    Private mctl操作 As New Control                  '操作をメッセージで送る先
    Private mlstMsg As New List(Of String)          '表示されたメッセージボックスの文言
    ''' <summary>
    ''' Every form seen open on any tick, kept so it can be disposed after main returns; the set
    ''' holds each form once.
    ''' </summary>
    Private mlst開いた画面 As New HashSet(Of Form)

    '----------------------------------------------------------------------------
    '機能      :手順を登録（待ち条件が整ったら操作する）
    '----------------------------------------------------------------------------
    Private Sub sub手順(ByVal 待ち As Func(Of Boolean), ByVal 操作 As Action)
        ' Steps run strictly in the order registered, so a test registers all of them before
        ' calling sub実行.
        mlst手順.Add(New 手順 With {.待ち = 待ち, .操作 = 操作})
    End Sub

    ''' <summary>一番上に開いているフォーム</summary>
    Private Function fnc最前面() As Form
        If Application.OpenForms.Count = 0 Then Return Nothing
        ' The last entry of OpenForms, the most recently opened form still open, is taken as the
        ' one on top.
        Return Application.OpenForms(Application.OpenForms.Count - 1)
    End Function

    ''' <summary>型 T のフォームが最前面に開いたら操作する</summary>
    Private Sub sub画面で(Of T As Form)(ByVal 操作 As Action(Of T))
        ' The step waits until a form of type T is on top and visible, and the form is looked up
        ' again when the action runs.
        sub手順(Function() TypeOf fnc最前面() Is T AndAlso fnc最前面().Visible,
                Sub() 操作(CType(fnc最前面(), T)))
    End Sub

    ''' <summary>メッセージボックスが開いたら文言を記録して OK で閉じる</summary>
    Private Sub subメッセージを閉じる()
        sub手順(Function() fnc最前面() IsNot Nothing AndAlso fnc最前面().GetType().Name = "MessageBoxForm",
                Sub()
                    Dim frm As Form = fnc最前面()
                    ' Depends on the message box being a form whose type is named MessageBoxForm
                    ' and has a non-public instance field msgbox_text; without that field GetField
                    ' gives Nothing, the call throws, and the step is recorded as an error.
                    mlstMsg.Add(CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                    frm.Close()
                End Sub)
    End Sub

    ''' <summary>保存ダイアログが開いたらファイル名を入れて保存（strFile Nothing でキャンセル）</summary>
    Private Sub sub保存ダイアログ(ByVal strFile As String)
        sub手順(Function() fnc最前面() IsNot Nothing AndAlso fnc最前面().GetType().Name = "DialogForm",
                Sub()
                    Dim frm As Form = fnc最前面()
                    If strFile Is Nothing Then
                        frm.CancelButton.PerformClick()
                    Else
                        ' The file name goes into the first drop-down-style combo box on the
                        ' dialog form before the accept button is clicked; a Nothing file name
                        ' clicks the cancel button instead.
                        frm.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
                        frm.AcceptButton.PerformClick()
                    End If
                End Sub)
    End Sub

    ''' <summary>画面でキーを押す（フォームの KeyDown）</summary>
    Private Sub subキー(ByVal frm As Form, ByVal key As Keys)
        ' OnKeyDown is protected, so it is reached through reflection on Control; it raises the
        ' form's KeyDown directly, without passing through the focused control.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>メイン画面のファンクションキー盤のボタンをマウスで押す手順</summary>
    Private Sub sub画面ボタン(ByVal intKey As Integer)
        sub画面で(Of mFrmMT0902)(
            Sub(f)
                ' The button is found by name anywhere under the panel, then pressed and released
                ' through its protected mouse methods, as a click would raise them.
                Dim btn As Control = fnc部品(f.CntFP, "btnFkey" & intKey)
                Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(btn, {e})
                GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(btn, {e})
            End Sub)
    End Sub

    ''' <summary>メイン画面でキーを押す手順</summary>
    Private Sub sub画面キー(ByVal key As Keys)
        sub画面で(Of mFrmMT0902)(Sub(f) subキー(f, key))
    End Sub

    '----------------------------------------------------------------------------
    '機能      :プログラムを main から起動し、登録した手順を最後まで行う
    '----------------------------------------------------------------------------
    Private Sub sub実行()
        subモジュール初期化()
        mint手順 = 0
        mstrErr = Nothing
        ' All steps share one 30-second limit, counted from the start of the run.
        mdtLimit = Date.Now.AddSeconds(30)
        mctl操作.CreateControl()
        ' A Windows Forms timer ticks on the UI thread inside main's message loops, including
        ' those of modal screens, so steps can drive the program while main blocks.
        Using tmr As New Timer With {.Interval = 50}
            AddHandler tmr.Tick, AddressOf subTick
            tmr.Start()
            Try
                ' Returns only when the program ends, normally after the F1 step registered last.
                ModMT0902_Main.main()
            Finally
                tmr.Stop()
                sub画面の後始末()
                subモジュール初期化()                    '他のテストのためにモジュールを起動前の状態へ
            End Try
        End Using
        ' The run passes only with no error and with every step performed; if the program ends
        ' before the last step, mint手順 stays short of the count.
        Assert.True(mstrErr Is Nothing, mstrErr)
        Assert.Equal(mlst手順.Count, mint手順)
    End Sub

    ''' <summary>
    ''' プログラムが開いた画面とモジュールの部品を破棄する（破棄されないまま終了処理に回ると
    ''' mono ではフォントの後始末で例外になり、テストの終了処理が止まる）
    ''' </summary>
    Private Sub sub画面の後始末()
        ' Forms held directly in public static fields of the module, and forms holding a control
        ' kept in such a field, join the forms seen during the run.
        For Each fi As FieldInfo In GetType(ModMT0902_Main).GetFields(BindingFlags.Public Or BindingFlags.Static)
            Dim ctl As Control = TryCast(fi.GetValue(Nothing), Control)
            If ctl IsNot Nothing Then mlst開いた画面.Add(ctl.FindForm())
            If TypeOf ctl Is Form Then mlst開いた画面.Add(CType(ctl, Form))
        Next
        For Each frm As Form In mlst開いた画面
            If frm IsNot Nothing AndAlso Not frm.IsDisposed Then frm.Dispose()
        Next
        mlst開いた画面.Clear()
    End Sub

    Private Sub subTick(ByVal sender As Object, ByVal e As EventArgs)
        ' The time-out fires only while steps remain; its message lists each open form, marking
        ' hidden ones, and the message box texts seen so far.
        If mstrErr Is Nothing AndAlso mint手順 < mlst手順.Count AndAlso Date.Now > mdtLimit Then
            mstrErr = "手順 " & mint手順 & " が時間切れ（開いている画面: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & If(f.Visible, "", "(非表示)"))) & "）メッセージ: " & String.Join("/", mlstMsg)
        End If
        If mstrErr IsNot Nothing Then
            ' 失敗したら開いている画面を閉じ続けて main を終わらせる
            For Each frm As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                frm.Close()
            Next
            Exit Sub
        End If
        If mint手順 >= mlst手順.Count Then Exit Sub
        ' Forms are recorded on every tick, because the program may close one before the cleanup
        ' runs.
        For Each frm As Form In Application.OpenForms
            mlst開いた画面.Add(frm)
        Next
        Dim stp As 手順 = mlst手順(mint手順)
        ' A step whose condition is not met is retried on the next tick; steps are never skipped.
        If stp.待ち() = False Then Exit Sub
        ' 操作がモーダル画面を開いても次の手順が進むよう、先に進めてからタイマーの外（メッセージ）で操作する
        mint手順 += 1
        ' The step number is copied because mint手順 may advance again before the posted action
        ' runs.
        Dim int手順 As Integer = mint手順 - 1
        mctl操作.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    ' The exception is stored rather than thrown, so the next tick closes the
                    ' forms and the assertion in sub実行 reports it.
                    stp.操作()
                Catch ex As Exception
                    mstrErr = "手順 " & int手順 & ": " & ex.ToString()
                End Try
            End Sub))
    End Sub

    ''' <summary>
    ''' Read from the file by the first test constructed in the process and kept for the rest, so
    ''' later tests restore the original text even after a run wrote values back into the file.
    ''' </summary>
    Private Shared mstrIni As String                '設定ファイルの元の内容

    ''' <summary>テストごとに設定ファイルを元の内容に戻す</summary>
    Public Sub New()
        Dim strIni As String = Path.Combine(Application.StartupPath, "INI", "初期設定.xml")
        If mstrIni Is Nothing Then mstrIni = File.ReadAllText(strIni)
        File.WriteAllText(strIni, mstrIni)
    End Sub

    ''' <summary>プログラム起動前の状態に戻す：終了時に Nothing にされるモジュールの部品と表を作り直す</summary>
    Private Sub subモジュール初期化()
        For Each fi As FieldInfo In GetType(ModMT0902_Main).GetFields(BindingFlags.Public Or BindingFlags.Static)
            Dim t As Type = fi.FieldType
            ' A new instance goes to each public static field whose type is a class other than
            ' String or an array and has a public parameterless constructor; value types, strings,
            ' arrays and other classes keep their values.
            If t.IsClass AndAlso t IsNot GetType(String) AndAlso Not t.IsArray AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing Then
                fi.SetValue(Nothing, Activator.CreateInstance(t))
            End If
        Next
    End Sub

    <Fact>
    Public Sub 起動_見出し_F1で終了と設定の書き戻し()
        Dim strHead() As String = Nothing
        sub設定("Xml担当Level", "0")                        '担当者のレベル（9）が書き戻される
        ' The header name array is cloned, so later changes to it cannot alter what the asserts
        ' see.
        sub画面で(Of mFrmMT0902)(Sub(f) strHead = CType(f.CntHP.mcntHP_NAME.Clone(), String()))
        sub画面キー(Keys.F1)
        sub実行()
        ' Entries 8 and 9 carry the staff code and name, as the staff test also reads them.
        Assert.Equal("00001", strHead(8))
        Assert.Equal("山田　太郎", strHead(9))
        Assert.Equal("1", strHead(4))
        Assert.Equal("売掛入金モニター（金種別）", strHead(0).Trim())
        Dim strIni As String = File.ReadAllText(Path.Combine(Application.StartupPath, "INI", "初期設定.xml"))
        Assert.Contains("<Xml担当Level>9</Xml担当Level>", strIni)
    End Sub

    ''' <summary>設定ファイルの項目を書き換える（起動前）</summary>
    Private Sub sub設定(ByVal strTag As String, ByVal strValue As String)
        Dim strIni As String = Path.Combine(Application.StartupPath, "INI", "初期設定.xml")
        ' Each call starts from the original text in mstrIni, not from the current file, so a
        ' second call in the same test discards the first; every element with that tag gets the
        ' value.
        File.WriteAllText(strIni, Text.RegularExpressions.Regex.Replace(mstrIni, "<" & strTag & ">[^<]*</", "<" & strTag & ">" & strValue & "</"))
    End Sub

    ''' <summary>マスター一覧で名称が strNM の行を選び Enter</summary>
    Private Sub sub一覧から選ぶ(ByVal strNM As String)
        sub画面で(Of frmMASTER_GET.mfrmMASTER_GET)(
            Sub(f)
                Dim lvw As ListView = f.Controls.OfType(Of ListView)().First()
                ' First throws when no row's second column matches the name, which fails the step.
                Dim itm As ListViewItem = lvw.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = strNM)
                ' Clearing the selection first leaves only the chosen row selected when Enter is
                ' pressed.
                lvw.SelectedItems.Clear()
                itm.Selected = True
                subキー(f, Keys.Enter)
            End Sub)
    End Sub

    ''' <summary>パスワード画面で入力して Enter</summary>
    Private Sub subパスワード(ByVal strPass As String)
        sub画面で(Of cls共通.mFrmPassWord)(
            Sub(f)
                f.Controls.OfType(Of TextBox)().First().Text = strPass
                subキー(f, Keys.Enter)
            End Sub)
    End Sub

    ''' <summary>入力ボックスに入れてフォーカスを次へ（人がタブで抜ける）</summary>
    Private Sub sub入力(ByVal strName As String, ByVal strValue As String, ByVal str次 As String)
        ' Focus, text and leaving are three separate steps, so the message loop handles each
        ' before the next; leaving the box runs its exit check.
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, strName).Focus())
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, strName).Text = strValue)
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, str次).Focus())
    End Sub

    ''' <summary>画面の部品を名前で</summary>
    Private Function fnc部品(ByVal f As Control, ByVal strName As String) As Control
        ' Searches all nested controls; a missing name throws and fails the step.
        Return f.Controls.Find(strName, True)(0)
    End Function

    <Fact>
    Public Sub 担当者_未登録は一覧から選び_F13でパスワード付きの担当者へ変更()
        Dim str名称 As String = Nothing, str条件() As String = Nothing
        sub設定("Xml担当者", "00099")
        sub一覧から選ぶ("山田　太郎")                    '未登録 → 担当者一覧
        ' Captured after the first staff member is chosen; the store name label is expected to be
        ' empty here, which gives the empty part between the two slashes in the result.
        sub画面で(Of mFrmMT0902)(Sub(f) str名称 = f.CntHP.mcntHP_NAME(9) & "/" & fnc部品(f, "lbl店舗NmFrom").Text)
        sub入力("txt顧客From", "1002", "txt顧客To")         '顧客 To にフォーカスを置いたまま担当者を替える
        sub画面ボタン(13)                                  'F13 担当者
        sub一覧から選ぶ("鈴木　花子")
        subパスワード("1111")                              '違うパスワード → メッセージ、一覧へ
        subメッセージを閉じる()
        sub一覧から選ぶ("鈴木　花子")
        subパスワード("1234")
        sub画面で(Of mFrmMT0902)(
            Sub(f)
                str名称 = str名称 & "/" & f.CntHP.mcntHP_NAME(8) & f.CntHP.mcntHP_NAME(9)
                ' Only controls placed directly on the form are read: visible NnsTextBox boxes,
                ' and controls whose name matches the Like pattern lbl*Nm*.
                str条件 = f.Controls.Cast(Of Control)().Where(Function(c) c.Visible AndAlso (TypeOf c Is NnsTextBox.NnsTextBox OrElse c.Name Like "lbl*Nm*")).Select(Function(c) c.Text).ToArray()
            End Sub)
        sub画面キー(Keys.F1)
        sub実行()
        Assert.Equal("山田　太郎//00002鈴木　花子", str名称)
        Assert.NotEmpty(str条件)
        Assert.DoesNotContain("2", str条件)                 '選んだ担当者のコードも名称も条件の欄に入らない
        Assert.DoesNotContain("00002", str条件)
        Assert.DoesNotContain("鈴木　花子", str条件)
        Assert.Equal({"パスワードが違います。"}, mlstMsg.ToArray())
        Assert.Contains("<Xml担当者>00002</Xml担当者>", File.ReadAllText(Path.Combine(Application.StartupPath, "INI", "初期設定.xml")))
    End Sub

    <Fact>
    Public Sub 条件入力_Enterで写す_名称表示_範囲エラー_空は初期値()
        Dim strNm As String = Nothing, strMsg As String = Nothing, strFrom As String = Nothing, strErr As String = Nothing
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, "txt店舗From").Focus())
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, "txt店舗From").Text = "2")
        sub部品キー("txt店舗From", Keys.Enter)                'Enter で To へ写して次へ
        ' Store code 2 is expected to show 駅前店 and to have been copied into To.
        sub画面で(Of mFrmMT0902)(Sub(f) strNm = fnc部品(f, "lbl店舗NmFrom").Text & "/" & fnc部品(f, "txt店舗To").Text)
        sub入力("txt店舗To", "1", "txt伝票日付From")
        ' To 1 below From 2 gives the range message and puts focus back on txt店舗To.
        sub画面で(Of mFrmMT0902)(Sub(f) strMsg = f.CntFP.mcntFPstrMsg & "/" & f.ActiveControl.Name)
        sub入力("txt店舗To", "", "txt伝票日付From")              '範囲エラーの後、空で抜けても落ちない
        sub入力("txt店舗To", "2", "txt伝票日付From")
        sub入力("txt担当To", "a", "txt伝票日付From")              '数字でない値は入力ボックスのメッセージだけ
        ' "a" is refused by the box with its own message "入力は 0-99999 です。", and focus stays on it.
        sub画面で(Of mFrmMT0902)(Sub(f) strErr = f.CntFP.mcntFPstrMsg & "/" & f.ActiveControl.Name)
        sub入力("txt担当To", "99999", "txt顧客To")
        sub入力("txt顧客To", "a", "txt伝票日付From")
        sub画面で(Of mFrmMT0902)(Sub(f) strErr = strErr & "/" & f.CntFP.mcntFPstrMsg & "/" & f.ActiveControl.Name)
        sub画面キー(Keys.F5)                                      '誤りを残したまま F5 → メッセージ 17
        sub画面で(Of mFrmMT0902)(Sub(f) strErr = strErr & "/" & f.CntFP.mcntFPstrMsg)
        sub入力("txt顧客To", "9999999999999", "txt伝票日付From")
        sub入力("txt顧客From", "", "txt顧客To")
        ' Leaving txt顧客From empty is expected to put back its initial value 0 and move on to
        ' txt顧客To.
        sub画面で(Of mFrmMT0902)(Sub(f) strFrom = fnc部品(f, "txt顧客From").Text & "/" & f.ActiveControl.Name)
        sub画面キー(Keys.F1)
        sub実行()
        Assert.Equal("駅前店/2", strNm)
        Assert.Equal("開始が終了より大きくなっています。/txt店舗To", strMsg)
        Assert.Equal("0/txt顧客From", strFrom)
        Assert.Equal("入力は 0-99999 です。/txt担当To/入力は 0-9999999999999 です。/txt顧客To/入力エラーがあります。訂正してください。", strErr)
    End Sub

    ''' <summary>伝票日付を 2026/01/01 ～ 2026/12/31 にする（From を抜けると To へ写るので To は後で）</summary>
    Private Sub sub伝票日付_2026年()
        sub入力("txt伝票日付From", "2026/01/01", "txt伝票日付To")
        sub入力("txt伝票日付To", "2026/12/31", "txt顧客From")
    End Sub

    <Fact>
    Public Sub 表示_F5で帳票_該当なしはメッセージ15()
        Dim blnReport As Boolean, strMsg As String = Nothing
        sub伝票日付_2026年()
        sub画面キー(Keys.F5)
        ' F5 is expected to open the report screen mFrmRptPrint, which this step closes.
        sub画面で(Of mFrmRptPrint)(Sub(f)
                                     blnReport = True
                                     f.Close()
                                 End Sub)
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, "txt顧客To").Focus())
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, "txt顧客To").Text = "")
        sub画面キー(Keys.F5)                                      '空にして抜けないまま F5 → メッセージ 17
        sub画面で(Of mFrmMT0902)(Sub(f) strMsg = f.CntFP.mcntFPstrMsg & "/" & f.ActiveControl.Name)
        ' Customer range 1099 to 1099 is expected to match no data, so F5 shows the no-data
        ' message box.
        sub入力("txt顧客From", "1099", "txt顧客To")
        sub入力("txt顧客To", "1099", "txt担当From")
        sub画面キー(Keys.F5)
        subメッセージを閉じる()
        sub画面キー(Keys.F1)
        sub実行()
        Assert.True(blnReport)
        Assert.Equal("入力エラーがあります。訂正してください。/txt顧客To", strMsg)
        Assert.Equal({"該当するデータがありません。"}, mlstMsg.ToArray())
    End Sub

    <Fact>
    Public Sub CSV_F8で保存先を選び書き出す_キャンセルはメッセージ22()
        ' A unique temp file name keeps runs apart; the file is deleted after reading.
        Dim strFile As String = Path.Combine(Path.GetTempPath(), "MT0902_job_" & Guid.NewGuid().ToString("N") & ".csv")
        Dim strMsg As String = Nothing
        sub伝票日付_2026年()
        sub画面キー(Keys.F8)
        sub保存ダイアログ(strFile)
        sub画面キー(Keys.F8)
        sub保存ダイアログ(Nothing)
        sub画面で(Of mFrmMT0902)(Sub(f) strMsg = f.CntFP.mcntFPstrMsg)
        sub画面キー(Keys.F1)
        sub実行()
        ' The CSV is read as Shift_JIS; the column header is the third line, and every line after
        ' it must match the row pattern.
        Dim strLines() As String = File.ReadAllLines(strFile, System.Text.Encoding.GetEncoding("Shift_JIS"))
        File.Delete(strFile)
        Assert.Equal("ＣＳＶ書出しを中止しました。", strMsg)
        Assert.StartsWith("店舗,店舗名称,伝票日付", strLines(2))
        Assert.True(strLines.Length > 3)
        Assert.All(strLines.Skip(3), Sub(l) Assert.Matches("^\d+,.+,\d{8},\d+,\d+,.+,\d+,\d,.+,\d+,.*,$", l))
    End Sub

    ''' <summary>画面の部品にキーを送る（フォームのキープレビューを経て部品へ届く）</summary>
    Private Sub sub部品キー(ByVal strName As String, ByVal key As Keys)
        sub画面で(Of mFrmMT0902)(
            Sub(f)
                Dim ctl As Control = fnc部品(f, strName)
                ' &H100 is the Windows WM_KEYDOWN message, with the key code as wParam;
                ' PreProcessMessage gives the form's key handling its turn, then WndProc delivers
                ' the key to the control whatever PreProcessMessage returned.
                Dim msg As Message = Message.Create(ctl.Handle, &H100, New IntPtr(CInt(key)), IntPtr.Zero)
                ctl.PreProcessMessage(msg)
                GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {msg})
            End Sub)
    End Sub

    ''' <summary>画面の部品のイベントを起こす（ダブルクリック、コンボの選択など）</summary>
    Private Sub sub部品イベント(ByVal strName As String, ByVal strOn As String)
        sub画面で(Of mFrmMT0902)(
            Sub(f)
                Dim ctl As Control = fnc部品(f, strName)
                ' strOn names a protected method of the control that takes one EventArgs; it is
                ' called with EventArgs.Empty.
                ctl.GetType().GetMethod(strOn, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
            End Sub)
    End Sub

    <Fact>
    Public Sub 参照_Homeで店舗一覧_ダブルクリックでカレンダーから日付_コンボで担当者()
        Dim str店舗 As String = Nothing, blnCalendar As Boolean, str日付 As String = Nothing, str担当 As String = Nothing
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, "txt店舗From").Focus())
        sub部品キー("txt店舗From", Keys.Home)
        sub一覧から選ぶ("駅前店")
        sub画面で(Of mFrmMT0902)(Sub(f) str店舗 = fnc部品(f, "txt店舗From").Text & fnc部品(f, "lbl店舗NmFrom").Text)
        sub画面で(Of mFrmMT0902)(Sub(f) fnc部品(f, "txt伝票日付From").Focus())
        sub部品イベント("txt伝票日付From", "OnDoubleClick")
        sub画面で(Of mFrmMT0902)(
            Sub(f)
                Dim mcl As MonthCalendar = CType(fnc部品(f, "mclMCalenderFrom"), MonthCalendar)
                blnCalendar = mcl.Visible
                ' SetDate alone does not raise DateSelected, so OnDateSelected is called with the
                ' same day to stand in for a user's pick.
                mcl.SetDate(#1/15/2026#)
                GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(mcl, {New DateRangeEventArgs(#1/15/2026#, #1/15/2026#)})
            End Sub)
        sub画面で(Of mFrmMT0902)(Sub(f) str日付 = fnc部品(f, "txt伝票日付From").Text)
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the next step
        ' raises it to act as a user's choice.
        sub画面で(Of mFrmMT0902)(Sub(f) CType(fnc部品(f, "cbo担当From"), ComboBox).SelectedIndex = 1)
        sub部品イベント("cbo担当From", "OnSelectionChangeCommitted")
        sub画面で(Of mFrmMT0902)(Sub(f) str担当 = fnc部品(f, "txt担当From").Text & fnc部品(f, "lbl担当NmFrom").Text)
        sub画面キー(Keys.F1)
        sub実行()
        Assert.Equal("2駅前店", str店舗)
        Assert.True(blnCalendar)
        Assert.Equal("2026/01/15", str日付)
        Assert.Equal("2鈴木　花子", str担当)
    End Sub

    <Fact>
    Public Sub 即印字_F6で印刷_入力エラー中はメッセージ17()
        Dim strSpool As String = Path.Combine(Application.StartupPath, "spool")
        ' The spool folder is emptied first, so the single PRN1_*.png counted at the end must come
        ' from this run; ReportPrinter.subPrint writes one PNG per page, named with the printer
        ' name.
        If Directory.Exists(strSpool) Then Directory.Delete(strSpool, True)
        Dim strMsg As String = Nothing
        sub伝票日付_2026年()
        sub画面キー(Keys.F6)
        sub画面で(Of mFrmMT0902)(Sub(f) strMsg = f.CntFP.mcntFPstrMsg)
        sub入力("txt店舗From", "2", "txt店舗To")
        sub入力("txt店舗To", "1", "txt伝票日付From")            '範囲エラーのまま
        ' F6 with the range error still present is refused with the input error message.
        sub画面キー(Keys.F6)
        sub画面で(Of mFrmMT0902)(Sub(f) strMsg = strMsg & "/" & f.CntFP.mcntFPstrMsg)
        sub入力("txt店舗To", "2", "txt伝票日付From")
        sub画面キー(Keys.F1)
        sub実行()
        Assert.Equal("印刷しました。/入力エラーがあります。訂正してください。", strMsg)
        Assert.Single(Directory.GetFiles(strSpool, "PRN1_*.png"))
    End Sub

    <Fact>
    Public Sub PDF_F7で保存先を選びPDFを書き出す()
        Dim strFile As String = Path.Combine(Path.GetTempPath(), "MT0902_job_" & Guid.NewGuid().ToString("N") & ".pdf")
        sub伝票日付_2026年()
        sub画面キー(Keys.F7)
        sub保存ダイアログ(strFile)
        sub画面キー(Keys.F1)
        sub実行()
        Dim bytPdf() As Byte = File.ReadAllBytes(strFile)
        File.Delete(strFile)
        ' A PDF file starts with the bytes "%PDF".
        Assert.Equal("%PDF", System.Text.Encoding.ASCII.GetString(bytPdf, 0, 4))
    End Sub

    <Fact>
    Public Sub 中止_F3で条件が初期値に戻る()
        Dim strBefore As String = Nothing, strAfter As String = Nothing
        sub入力("txt顧客From", "1001", "txt顧客To")
        sub画面で(Of mFrmMT0902)(Sub(f) strBefore = fnc部品(f, "txt顧客From").Text)
        sub画面キー(Keys.F3)
        sub画面で(Of mFrmMT0902)(Sub(f) strAfter = fnc部品(f, "txt顧客From").Text & "-" & fnc部品(f, "txt顧客To").Text)
        sub画面キー(Keys.F1)
        sub実行()
        Assert.Equal("1001", strBefore)
        ' F3 puts back the initial range 0 to 9999999999999.
        Assert.Equal("0-9999999999999", strAfter)
    End Sub

    <Fact>
    Public Sub 設定_F17は違うパスワードで閉じ_正しいパスワードでF1まで使える()
        sub画面ボタン(17)
        ' A wrong password shows the message and the settings screen is not opened, so the next
        ' step can press F17 again on the main screen.
        subパスワード("1111")
        subメッセージを閉じる()
        sub画面ボタン(17)
        subパスワード("9999")
        ' F1 on the settings screen must bring back the main screen, because the next step waits
        ' for mFrmMT0902 to be on top.
        sub画面で(Of FrmMT0902_設定)(Sub(f) subキー(f, Keys.F1))
        sub画面キー(Keys.F1)
        sub実行()
        Assert.Equal({"パスワードが違います。処理を終了します。"}, mlstMsg.ToArray())
    End Sub

End Class
