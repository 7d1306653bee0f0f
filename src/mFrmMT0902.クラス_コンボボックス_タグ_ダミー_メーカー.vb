' Handles the class, maker and dummy range rows of the form, and also fills its combo boxes and
' runs its Home/tag action. Each row has a From and a To text box. Their LostFocus handlers fill
' an empty box from gudt項目Data, check numerically that From is not above To, and report errors
' through CntFP. They share the flags mblnERR_On and mblnChk_Cancel so that the handler running
' next skips its own checks. Combo boxes are bound to shared DataTables, widened while their list
' is open and shrunk after, and a committed pick writes the row's code and name into the text box
' and label. Label clicks and double-clicks call subタグ処理, which places a calendar for date rows,
' folds the focused control's From/To tag to its item index, and passes it to subHome_Key_Down
' when that item has a Home action.
Option Strict Off
Option Explicit On

Imports GardeNex.NnsClass
Imports clsCommDB.clsCommDB
Imports clsTENPO.clsTENPO
Imports clsDBNRI.clsDBNRI
Imports clsBUNRI.clsBUNRI
Imports clsBUMON.clsBUMON
Imports clsSIIRE.clsSIIRE
Imports clsMAKER.clsMAKER
Imports clsCLASS.clsCLASS
Imports clsSYOHN.clsSYOHN
Imports clsTANTO.clsTANTO
Imports clsREGMF.clsREGMF
Imports clsKMF.clsKMF
Imports clsSNAME.clsSNAME
Imports clsSYSTM.clsSYSTM
Imports clsTOKNM.clsTOKNM
Imports clsBAINM.clsBAINM
Imports clsMIXMT.clsMIXMT
Imports 共通処理.co0001
Imports MasterGet.frmMASTER_GET
Imports FRMモニター明細.frmMT0901MONI
Imports FRM集計合計.frmMT0902SGOK
Imports MT0902.frm集計明細
Imports MT0902.frm特別集計
Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form
#Region "参照 イベント"

    ''' <summary>
    '''     MouseClickイベント(lblクラス)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub lblクラス_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblクラス.MouseClick
        'ホーム端が無い項目の場合
        If gudt項目Data(C_クラス).mintToTxtFlag = C_ToTxt_使用不 Then
            Exit Sub
        End If

        ' A Label never takes focus, so subタグ処理 reads the tag of the control that held focus
        ' before the click, not of the label.
        subタグ処理()
    End Sub

    ''' <summary>
    '''     DropDownイベント(cboクラスFrom)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cboクラスFrom_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスFrom.DropDown

        ' Opening the list widens the combo to C_ComboBoxWidth at the From column X,
        ' C_CalendarY_Space below the class row's mintPosY, which is the same offset subタグ処理 uses
        ' for calendars; at most 10 items show before the list scrolls.
        With cboクラスFrom
            .SetBounds(C_ComboBoxX_From, gudt項目Data(C_クラス).mintPosY + C_CalendarY_Space,
                        C_ComboBoxWidth, C_ComboBoxHeight)
            .MaxDropDownItems = 10
        End With

    End Sub

    ''' <summary>
    '''     DropDownイベント(cboクラスTo)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cboクラスTo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスTo.DropDown
        ' Same as the From side but at C_ComboBoxX_To, so each list opens in its own column.
        With cboクラスTo
            .SetBounds(C_ComboBoxX_To, gudt項目Data(C_クラス).mintPosY + C_CalendarY_Space,
                       C_ComboBoxWidth, C_ComboBoxHeight)
            .MaxDropDownItems = 10
        End With
    End Sub

    ''' <summary>
    '''    DropDownClosedイベント(コンボボックス)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cboクラスFrom_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスFrom.DropDownClosed
        With cboクラスFrom
            ' C_ComboBoxWidth_Min and C_ComboBoxHeight are both 20, so the closed combo becomes a
            ' square at the _Min X, showing only its arrow. Refresh redraws it at once.
            .SetBounds(C_ComboBoxX_From_Min, gudt項目Data(C_クラス).mintPosY + C_CalendarY_Space,
                     C_ComboBoxWidth_Min, C_ComboBoxHeight)
            .Refresh()
        End With
        txtクラスTo.Focus()
    End Sub

    ''' <summary>
    '''    DropDownClosedイベント(コンボボックス)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cboクラスTo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスTo.DropDownClosed
        ' Collapses the To combo back to its arrow-only size at C_ComboBoxX_To_Min, as the From
        ' handler does.
        With cboクラスTo
            .SetBounds(C_ComboBoxX_To_Min, gudt項目Data(C_クラス).mintPosY + C_CalendarY_Space,
                     C_ComboBoxWidth_Min, C_ComboBoxHeight)
            .Refresh()
        End With
        txtクラスTo.Focus()
    End Sub

    ''' <summary>
    '''     SelectionChangeCommittedイベント(コンボボックス)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cboクラスFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスFrom.SelectionChangeCommitted
        Dim drtICHIRAN As DataRow

        ' Indexing Rows by SelectedIndex holds only while the combo lists gdtbClass rows in table
        ' order, as the binding in subコンボボックスデータ設定 gives.
        drtICHIRAN = gdtbClass.Rows(cboクラスFrom.SelectedIndex)
        ' The ###0 format drops leading zeros and adds no separators: a CD of "0042" becomes 42
        ' and then "42", and 0 stays "0" because the last placeholder is 0.
        txtクラスFrom.Text = Format(CInt(drtICHIRAN.Item("CD")), "###0")
        lblクラスNmFrom.Text = drtICHIRAN.Item("NM")
        ' Focus returns to the text box, so its LostFocus checks run when the user leaves it.
        txtクラスFrom.Focus()

    End Sub

    ''' <summary>
    '''     SelectionChangeCommittedイベント(コンボボックス)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cboクラスTo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboクラスTo.SelectionChangeCommitted
        Dim drtICHIRAN As DataRow

        ' Same as the From pick, but the code and name go into the To box and label.
        drtICHIRAN = gdtbClass.Rows(cboクラスTo.SelectedIndex)
        txtクラスTo.Text = Format(CInt(drtICHIRAN.Item("CD")), "###0")
        lblクラスNmTo.Text = drtICHIRAN.Item("NM")
        txtクラスTo.Focus()
    End Sub

    ''' <summary>
    ''' Binds every master DataTable to its From and To combos with NM as the shown text. Both
    ''' combos of a pair, and all four store combos, use one DataTable and the form's
    ''' BindingContext. They therefore share one CurrencyManager, and moving the selection in one
    ''' moves it in the others.
    ''' </summary>
    Public Sub subコンボボックスデータ設定()
        '店舗コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo店舗From
            .DataSource = gdtbTenpo
            .DisplayMember = "NM"
        End With
        With cbo店舗To
            .DataSource = gdtbTenpo
            .DisplayMember = "NM"
        End With

        '大分類コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo大分類From
            .DataSource = gdtbDbnri
            .DisplayMember = "NM"
        End With
        With cbo大分類To
            .DataSource = gdtbDbnri
            .DisplayMember = "NM"
        End With

        '分類コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo分類From
            .DataSource = gdtbBunri
            .DisplayMember = "NM"
        End With
        With cbo分類To
            .DataSource = gdtbBunri
            .DisplayMember = "NM"
        End With

        '部門コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo部門From
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With
        With cbo部門To
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With

        '仕入コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo仕入From
            .DataSource = gdtbSiire
            .DisplayMember = "NM"
        End With
        With cbo仕入To
            .DataSource = gdtbSiire
            .DisplayMember = "NM"
        End With

        'メーカーコンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cboメーカーFrom
            .DataSource = gdtbMaker
            .DisplayMember = "NM"
        End With
        With cboメーカーTo
            .DataSource = gdtbMaker
            .DisplayMember = "NM"
        End With

        'クラスコンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cboクラスFrom
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With
        With cboクラスTo
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With

        '担当者コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo担当From
            .DataSource = gdtbTanto
            .DisplayMember = "NM"
        End With
        With cbo担当To
            .DataSource = gdtbTanto
            .DisplayMember = "NM"
        End With

        '移動先店舗コンボボックスデータ設定(ここだけdatatextfieldでのデータ設定)
        With cbo移動先店舗From
            ' The 移動先店舗 pair binds the same gdtbTenpo as the 店舗 pair, so its selection moves
            ' together with theirs.
            .DataSource = gdtbTenpo
            .DisplayMember = "NM"
        End With
        With cbo移動先店舗To
            .DataSource = gdtbTenpo
            .DisplayMember = "NM"
        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the register-number list for the store in txt店舗From. A new table with TENPO, CD and
    ''' NM columns is handed to gobjRegmf to be filled for the company in gintIni会社.
    ''' </summary>
    Public Sub subレジ番号コンボボックス生成()
        Dim dtbREGMF_IDX As New DataTable              'インデックスデータ用テーブル

        'データテーブル作成（レジ番号マスタ）
        Dim dtcKEY(1) As DataColumn
        Dim strFIELD_NAME As String = ""

        'データテーブル作成（レジ番号マスタ）
        dtcKEY(0) = dtbREGMF_IDX.Columns.Add("TENPO", GetType(Integer))
        dtcKEY(1) = dtbREGMF_IDX.Columns.Add("CD", GetType(Integer))
        ' The two-column primary key requires each (TENPO, CD) pair to be unique in the table.
        dtbREGMF_IDX.PrimaryKey = dtcKEY
        dtbREGMF_IDX.Columns.Add("NM", GetType(String))
        '　　インデックスデータ読込

        'レジ番号データ30件取得処理

        With gobjRegmf
            .mintKaisya = gintIni会社
            ' Text goes into an Integer member through Option Strict Off's implicit conversion, so
            ' the store box must hold a number.
            .mintTenpo = txt店舗From.Text
            ' Company and store are set on gobjRegmf before the fetch that receives the new table.
            .fncSQL_DataTable_Index_Get(dtbREGMF_IDX)
        End With

        ' Only a non-zero store binds the combos. With store 0 they keep whatever list they were
        ' last given. Under Option Strict Off, Text <> 0 is a numeric comparison.
        If txt店舗From.Text <> 0 Then
            With cboレジ番号From
                ' Both combos get the same new table, so their selections move together, and each
                ' call replaces the previous list.
                .DataSource = dtbREGMF_IDX
                .DisplayMember = "NM"
            End With

            With cboレジ番号To
                .DataSource = dtbREGMF_IDX
                .DisplayMember = "NM"
            End With
        End If

    End Sub

    ''' <summary>
    ''' Builds the same TENPO/CD/NM keyed table for mix-match names and passes it to gobjMixmt after
    ''' setting the company and store.
    ''' </summary>
    Public Sub subミックスマッチコンボボックス生成()
        Dim dtbMIXMT_IDX As New DataTable              'インデックスデータ用テーブル

        'データテーブル作成（ミックスマッチ名マスタ）
        Dim dtcKEY(1) As DataColumn
        Dim strFIELD_NAME As String = ""

        'データテーブル作成（ミックスマッチ名マスタ）
        dtcKEY(0) = dtbMIXMT_IDX.Columns.Add("TENPO", GetType(Integer))
        dtcKEY(1) = dtbMIXMT_IDX.Columns.Add("CD", GetType(Integer))
        dtbMIXMT_IDX.PrimaryKey = dtcKEY
        dtbMIXMT_IDX.Columns.Add("NM", GetType(String))
        '　　インデックスデータ読込

        'ミックスマッチ名コード30件取得処理
        With gobjMixmt
            .mintKAISYA = gintIni会社
            .mintTENPO = txt店舗From.Text
            .fncSQL_DataTable_Index_Get(dtbMIXMT_IDX)
        End With

    End Sub
    ''' <summary>
    ''' Same build-and-fetch as the register list, using gobjToknm for the special-sale names.
    ''' </summary>
    Public Sub sub特売名コンボボックス生成()
        Dim dtb特売名_IDX As New DataTable              'インデックスデータ用テーブル

        'データテーブル作成（特売名マスタ）
        Dim dtcKEY(1) As DataColumn
        Dim strFIELD_NAME As String = ""

        'データテーブル作成（特売名マスタ）
        dtcKEY(0) = dtb特売名_IDX.Columns.Add("TENPO", GetType(Integer))
        dtcKEY(1) = dtb特売名_IDX.Columns.Add("CD", GetType(Integer))
        dtb特売名_IDX.PrimaryKey = dtcKEY
        dtb特売名_IDX.Columns.Add("NM", GetType(String))
        '　　インデックスデータ読込

        '特売名コード30件取得処理
        With gobjToknm
            .mintKaisya = gintIni会社
            .mintTenpo = txt店舗From.Text
            .fncSQL_DataTable_Index_Get(dtb特売名_IDX)
        End With
        ' As with the register combos, the sale combos are rebound only for a non-zero store and
        ' share one table.
        If txt店舗From.Text <> 0 Then
            With cbo特売From
                .DataSource = dtb特売名_IDX
                .DisplayMember = "NM"
            End With

            With cbo特売To
                .DataSource = dtb特売名_IDX
                .DisplayMember = "NM"
            End With
        End If
    End Sub
    ''' <summary>
    ''' Builds the TENPO/CD/NM keyed table and passes it to gobjBainm after setting the company and
    ''' store.
    ''' </summary>
    Public Sub sub予約売価変更名コンボボックス生成()
        Dim dtbBAINM_IDX As New DataTable              'インデックスデータ用テーブル

        'データテーブル作成（予約売価変更名マスタ）
        Dim dtcKEY(1) As DataColumn
        Dim strFIELD_NAME As String = ""

        'データテーブル作成（予約売価変更名マスタ）
        dtcKEY(0) = dtbBAINM_IDX.Columns.Add("TENPO", GetType(Integer))
        dtcKEY(1) = dtbBAINM_IDX.Columns.Add("CD", GetType(Integer))
        dtbBAINM_IDX.PrimaryKey = dtcKEY
        dtbBAINM_IDX.Columns.Add("NM", GetType(String))
        '　　インデックスデータ読込

        '予約売価変更名コード30件取得処理

        With gobjBainm
            .mintKaisya = gintIni会社
            .mintTenpo = txt店舗From.Text
            .fncSQL_DataTable_Index_Get(dtbBAINM_IDX)
        End With

    End Sub

    '************************************************************
    'このメソッドが呼ばれたらフォーカスのあるタグ処理()を行う(手動タグ処理)。
    '************************************************************
    Public Sub subタグ処理()
        'ホーム押下項目を初期化
        mintTag = C_PHASE_INI

        Dim int_フォーカスのあるコントロールのタグ As Integer

        ' Tag is an Object, and Option Strict Off converts it to Integer here. It is the focused
        ' control's own From or To tag, and mintTag keeps this unfolded value.
        int_フォーカスのあるコントロールのタグ = Me.ActiveControl.Tag

        'ホーム押下項目に押された項目を設定
        mintTag = Me.ActiveControl.Tag


        'カレンダーの処理
        Select Case int_フォーカスのあるコントロールのタグ
            ' Date-type rows open the From or To calendar at its column X, C_CalendarY_Space below
            ' the owning row's mintPosY, and bring it in front of the other controls.
            Case C_日付_From
                mclMCalenderFrom.SetBounds(C_CalendarX_From, gudt項目Data(C_日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderFrom.BringToFront()
            Case C_日付_To
                mclMCalenderTo.SetBounds(C_CalendarX_To, gudt項目Data(C_日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderTo.BringToFront()
            Case C_年月_From
                mclMCalenderFrom.SetBounds(C_CalendarX_From, gudt項目Data(C_年月).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderFrom.BringToFront()
            Case C_年月_To
                mclMCalenderTo.SetBounds(C_CalendarX_To, gudt項目Data(C_年月).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderTo.BringToFront()
            Case C_伝票日付_From
                mclMCalenderFrom.SetBounds(C_CalendarX_From, gudt項目Data(C_伝票日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderFrom.BringToFront()
            Case C_伝票日付_To
                mclMCalenderTo.SetBounds(C_CalendarX_To, gudt項目Data(C_伝票日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderTo.BringToFront()
            Case C_入荷日付_From
                mclMCalenderFrom.SetBounds(C_CalendarX_From, gudt項目Data(C_入荷日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderFrom.BringToFront()
            Case C_入荷日付_To
                mclMCalenderTo.SetBounds(C_CalendarX_To, gudt項目Data(C_入荷日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderTo.BringToFront()
            Case C_発注日付_From
                mclMCalenderFrom.SetBounds(C_CalendarX_From, gudt項目Data(C_発注日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderFrom.BringToFront()
            Case C_発注日付_To
                mclMCalenderTo.SetBounds(C_CalendarX_To, gudt項目Data(C_発注日付).mintPosY + C_CalendarY_Space, C_CalendarWidth, C_CalendarHeight)
                mclMCalenderTo.BringToFront()
        End Select

        '振分項目のタグは、振分元項目のタグにかえる
        Select Case int_フォーカスのあるコントロールのタグ
            ' Each From/To tag folds to its item's index in gudt項目Data; for example, both
            ' C_メーカー_From and C_メーカー_To become C_メーカー. Tags 5 to 14 and 21 to 22 are written as
            ' literal pairs that fold the same way. A tag not listed here, such as a dummy row's,
            ' passes through unchanged.
            Case C_日付_From, C_日付_To
                int_フォーカスのあるコントロールのタグ = C_日付
            Case C_時間_From, C_時間_To
                int_フォーカスのあるコントロールのタグ = C_時間
            Case 5, 6
                int_フォーカスのあるコントロールのタグ = C_店舗
            Case 7, 8
                int_フォーカスのあるコントロールのタグ = C_大分
            Case 9, 10
                int_フォーカスのあるコントロールのタグ = C_分類
            Case 11, 12
                int_フォーカスのあるコントロールのタグ = C_部門
            Case 13, 14
                int_フォーカスのあるコントロールのタグ = C_仕入
            Case C_メーカー_From, C_メーカー_To
                int_フォーカスのあるコントロールのタグ = C_メーカー
            Case C_クラス_From, C_クラス_To
                int_フォーカスのあるコントロールのタグ = C_クラス
            Case C_商品_From, C_商品_To
                int_フォーカスのあるコントロールのタグ = C_商品
            Case 21, 22
                int_フォーカスのあるコントロールのタグ = C_担当
            Case C_顧客_From, C_顧客_To
                int_フォーカスのあるコントロールのタグ = C_顧客
            Case C_レジ番号_From, C_レジ番号_To
                int_フォーカスのあるコントロールのタグ = C_レジ番号
            Case C_特売_From, C_特売_To
                int_フォーカスのあるコントロールのタグ = C_特売
            Case C_移動先店舗_From, C_移動先店舗_To
                int_フォーカスのあるコントロールのタグ = C_移動先店舗
            Case C_年月_From, C_年月_To
                int_フォーカスのあるコントロールのタグ = C_年月
            Case C_伝票日付_From, C_伝票日付_To
                int_フォーカスのあるコントロールのタグ = C_伝票日付
            Case C_入荷日付_From, C_入荷日付_To
                int_フォーカスのあるコントロールのタグ = C_入荷日付
            Case C_発注日付_From, C_発注日付_To
                int_フォーカスのあるコントロールのタグ = C_発注日付
        End Select


        'ホーム端がある場合
        If gudt項目Data(int_フォーカスのあるコントロールのタグ).mintHome > 0 Then
            ' Only items whose mintHome is above 0 have a Home action. subHome_Key_Down gets the
            ' folded item index, while mintTag holds the From or To tag.
            subHome_Key_Down(int_フォーカスのあるコントロールのタグ)
        Else
            Exit Sub
        End If

    End Sub

    '''<summary>
    '''    LostFocusイベント(ダミー1From)
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub txtダミー1From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtダミー1From.LostFocus
        ' Resets the error flag for this pass and records the active control in mconCONTROL.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '抜け処理中、または[F8:抜け処理]入力時はチェックを行なわない
        If mblnChk_Cancel = True Or txtダミー1From.NnsErrValue = True Then
        ElseIf txtダミー1From.Text = C_NULLSTR Then
            '入ってなかったら初期値をセットする
            txtダミー1From.Text = gudt項目Data(C_ダミー1).mlngInitFrom
            ' An empty From is filled with the item's mlngInitFrom, a Long converted to text, and
            ' focus is pulled back; this counts as an error.
            txtダミー1From.Focus()
            mblnERR_On = True
        End If

        'エラーがなければ抜ける
        mblnChk_Cancel = False '抜け処理解除
        ' mblnChk_Cancel is cleared and then set again on an error or NnsErrValue, so it stays set
        ' for only one following LostFocus. That handler, for example the one on the control that
        ' gave up focus to the Focus() call above, skips its checks and clears the flag again.
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtダミー1From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '''<summary>
    '''    LostFocusイベント(ダミー1To)
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub txtダミー1To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtダミー1To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '抜け処理中、または[F8:抜け処理]入力時はチェックを行なわない
        If mblnChk_Cancel = True Or txtダミー1To.NnsErrValue = True Then
        Else
            '入ってなかったらMaxをセットする
            If txtダミー1To.Text = C_NULLSTR Then
                ' An empty To is filled with mlngInitTo and counts as an error, but the range
                ' check below still runs on the filled value.
                txtダミー1To.Text = gudt項目Data(C_ダミー1).mlngInitTo
                txtダミー1To.Focus()
                mblnERR_On = True
            End If

            ' The check compares Long values, not text. From "120" and To "45" give 120 > 45,
            ' which is an error, even though the string "120" sorts before "45".
            If CLng(txtダミー1From.Text) > CLng(txtダミー1To.Text) Then
                With gobjCommDB
                    ' When the message lookup fails, mcntFPstrMsg is left unchanged, so
                    ' cntsubFP_Disp(5) shows whatever text it already held.
                    If .FncGET_MSG(C_MSG16, C_MSG16_16) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txtダミー1To.Focus()
                    mblnERR_On = True
                End With
            Else
                ' A valid range clears the message and redraws it through the same
                ' cntsubFP_Disp(5) call.
                CntFP.mcntFPstrMsg = C_NULLSTR
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        'エラーがなければ抜ける
        mblnChk_Cancel = False '抜け処理解除
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtダミー1To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    '''     KeyDownイベント(ダミー1)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub txtダミー1From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtダミー1From.KeyDown
        '複写可なら複写させる
        If gudt項目Data(C_ダミー1).mintCopyFlag = C_Copy_可 _
        AndAlso (e.KeyCode = Keys.Enter _
        Or e.KeyCode = Keys.Home) Then
            ' Enter or Home copies From into To before From's LostFocus runs, so To starts equal
            ' and passes the range check. An empty From, or one equal to C_ZERO, is not copied.
            If txtダミー1From.Text = C_NULLSTR Then
            ElseIf txtダミー1From.Text = C_ZERO Then
            Else
                txtダミー1To.Text = txtダミー1From.Text
            End If
        End If
    End Sub

    '''<summary>
    '''    LostFocusイベント(ダミー3From)
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub txtダミー3From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtダミー3From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '抜け処理中、または[F8:抜け処理]入力時はチェックを行なわない
        If mblnChk_Cancel = True Or txtダミー3From.NnsErrValue = True Then
        ElseIf txtダミー3From.Text = C_NULLSTR Then
            '入ってなかったら初期値をセットする
            txtダミー3From.Text = gudt項目Data(C_ダミー3).mlngInitFrom
            ' Same flow as the ダミー1 From box, using the C_ダミー3 item's initial value.
            txtダミー3From.Focus()
            mblnERR_On = True
        End If

        'エラーがなければ抜ける
        mblnChk_Cancel = False '抜け処理解除
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtダミー3From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '''<summary>
    '''    LostFocusイベント(ダミー3To)
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub txtダミー3To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtダミー3To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '抜け処理中、または[F8:抜け処理]入力時はチェックを行なわない
        If mblnChk_Cancel = True Or txtダミー3To.NnsErrValue = True Then
        Else
            '入ってなかったらMaxをセットする
            If txtダミー3To.Text = C_NULLSTR Then
                txtダミー3To.Text = gudt項目Data(C_ダミー3).mlngInitTo
                txtダミー3To.Focus()
                mblnERR_On = True
            End If

            ' Same Long comparison as ダミー1. For example, From 5 and To 3 show message C_MSG16_16
            ' and return focus to To.
            If CLng(txtダミー3From.Text) > CLng(txtダミー3To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(C_MSG16, C_MSG16_16) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txtダミー3To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = C_NULLSTR
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        'エラーがなければ抜ける
        mblnChk_Cancel = False '抜け処理解除
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtダミー3To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    '''     KeyDownイベント(ダミー3)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub txtダミー3From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtダミー3From.KeyDown
        '複写可なら複写させる
        If gudt項目Data(C_ダミー3).mintCopyFlag = C_Copy_可 _
        AndAlso (e.KeyCode = Keys.Enter _
        Or e.KeyCode = Keys.Home) Then
            ' Same copy rule as ダミー1: only a non-empty, non-C_ZERO From is copied.
            If txtダミー3From.Text = C_NULLSTR Then
            ElseIf txtダミー3From.Text = C_ZERO Then
            Else
                txtダミー3To.Text = txtダミー3From.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the memo of the item whose From or To tag is given, pairing tags as subタグ処理 does. It
    ''' also covers items that subタグ処理 does not fold, such as 酒級, 棚番号 (tags 31, 32), 端末番号 (tags 33,
    ''' 34) and the dummies. A tag outside every case leaves lblMemo1 unchanged.
    ''' </summary>
    Private Sub subメモ設定(ByVal intTag As Integer)
        '押されたタグのメモを表示
        Select Case intTag
            Case C_日付_From, C_日付_To
                lblMemo1.Text = gudt項目Data(C_日付).mstrMemo1
            Case C_時間_From, C_時間_To
                lblMemo1.Text = gudt項目Data(C_時間).mstrMemo1
            Case 5, 6
                lblMemo1.Text = gudt項目Data(C_店舗).mstrMemo1
            Case 7, 8
                lblMemo1.Text = gudt項目Data(C_大分).mstrMemo1
            Case 9, 10
                lblMemo1.Text = gudt項目Data(C_分類).mstrMemo1
            Case 11, 12
                lblMemo1.Text = gudt項目Data(C_部門).mstrMemo1
            Case 13, 14
                lblMemo1.Text = gudt項目Data(C_仕入).mstrMemo1
            Case C_メーカー_From, C_メーカー_To
                lblMemo1.Text = gudt項目Data(C_メーカー).mstrMemo1
            Case C_クラス_From, C_クラス_To
                lblMemo1.Text = gudt項目Data(C_クラス).mstrMemo1
            Case C_商品_From, C_商品_To
                lblMemo1.Text = gudt項目Data(C_商品).mstrMemo1
            Case 21, 22
                lblMemo1.Text = gudt項目Data(C_担当).mstrMemo1
            Case C_顧客_From, C_顧客_To
                lblMemo1.Text = gudt項目Data(C_顧客).mstrMemo1
            Case C_時間_From, C_時間_To
                lblMemo1.Text = gudt項目Data(C_時間).mstrMemo1
            Case C_酒級_From, C_酒級_To
                lblMemo1.Text = gudt項目Data(C_酒級).mstrMemo1
            Case C_レジ番号_From, C_レジ番号_To
                lblMemo1.Text = gudt項目Data(C_レジ番号).mstrMemo1
            Case 31, 32
                lblMemo1.Text = gudt項目Data(C_棚番号).mstrMemo1
            Case 33, 34
                lblMemo1.Text = gudt項目Data(C_端末番号).mstrMemo1
            Case C_区分_From, C_区分_To
                lblMemo1.Text = gudt項目Data(C_区分).mstrMemo1
            Case C_振替区分_From, C_振替区分_To
                lblMemo1.Text = gudt項目Data(C_振替区分).mstrMemo1
            Case C_伝票番号_From, C_伝票番号_To
                lblMemo1.Text = gudt項目Data(C_伝票番号).mstrMemo1
            Case C_特売_From, C_特売_To
                lblMemo1.Text = gudt項目Data(C_特売).mstrMemo1
            Case C_委託_From, C_委託_To
                lblMemo1.Text = gudt項目Data(C_委託).mstrMemo1
            Case C_移動先店舗_From, C_移動先店舗_To
                lblMemo1.Text = gudt項目Data(C_移動先店舗).mstrMemo1
            Case C_年月_From, C_年月_To
                lblMemo1.Text = gudt項目Data(C_年月).mstrMemo1
            Case C_伝票日付_From, C_伝票日付_To
                lblMemo1.Text = gudt項目Data(C_伝票日付).mstrMemo1
            Case C_入荷日付_From, C_入荷日付_To
                lblMemo1.Text = gudt項目Data(C_入荷日付).mstrMemo1
            Case C_発注日付_From, C_発注日付_To
                lblMemo1.Text = gudt項目Data(C_発注日付).mstrMemo1
            Case C_ダミー1_From, C_ダミー1_To
                lblMemo1.Text = gudt項目Data(C_ダミー1).mstrMemo1
            Case C_ダミー2_From, C_ダミー2_To
                lblMemo1.Text = gudt項目Data(C_ダミー2).mstrMemo1
            Case C_ダミー3_From, C_ダミー3_To
                lblMemo1.Text = gudt項目Data(C_ダミー3).mstrMemo1
        End Select
    End Sub

    ''' <summary>
    ''' メーカーマスタの名称を取得します
    ''' </summary>
    ''' <param name="intCd">コード</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fncMaker_Nm_Get(ByVal intCd As Integer) As String
        '主キー設定
        Dim clsobj(0) As Object
        ' Rows.Find takes key values in primary-key order, so gdtbMaker needs a one-column primary
        ' key here. Find throws MissingPrimaryKeyException on a table without a primary key.
        clsobj(0) = intCd

        'データ検索

        Dim dtrICHIRAN As DataRow = gdtbMaker.Rows.Find(clsobj)

        ' An unknown code gives an empty name rather than Nothing, so callers can assign the
        ' result to a label directly.
        If dtrICHIRAN Is Nothing Then
            fncMaker_Nm_Get = ""
        Else
            fncMaker_Nm_Get = dtrICHIRAN.Item("NM").ToString
        End If

    End Function

    '''<summary>
    '''    LostFocusイベント(メーカーCodeFrom)
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub txtメーカーFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtメーカーFrom.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '[F3:ダミー項目]または[F5:Home項目]からのフォーカス移動はチェック行わない。
        If (Me.mintHomeFlag = C_FocusSet) Then
            ' When a Home pick has set mintHomeFlag, the code and name held in mstrCd and mstrNm
            ' are written in. The flag is reset so it applies once, and all checks are skipped.
            txtメーカーFrom.Text = Me.mstrCd
            lblメーカーNmFrom.Text = Me.mstrNm
            Me.mintHomeFlag = C_FocusReset
            GoTo NO_ERROR
        End If

        '抜け処理中、または[F8:抜け処理]入力時はチェックを行なわない
        If mblnChk_Cancel = True Or txtメーカーFrom.NnsErrValue = True Then
            GoTo NO_ERROR
        End If

        '入ってなかったら初期値をセットする
        If txtメーカーFrom.Text = C_NULLSTR Then
            ' Empty input gets mlngInitFrom and counts as an error; the name label is not looked
            ' up on this path.
            txtメーカーFrom.Text = gudt項目Data(C_メーカー).mlngInitFrom
            txtメーカーFrom.Focus()
            mblnERR_On = True
        Else
            '９桁より大きい部分（ダミーをカット）
            Dim intCd As Integer = CInt(Mid(txtメーカーFrom.Text, 1, 9))
            ' The text is cut to its first 9 characters before CInt. For example, "1234567890"
            ' becomes 123456789, which still fits an Integer. The name then comes from gdtbMaker,
            ' or is empty if the code is not found.
            Me.lblメーカーNmFrom.Text = fncMaker_Nm_Get(intCd)

            ' For the C_ZERO code the name is blanked, even if the master has a row for that code.
            If txtメーカーFrom.Text = C_ZERO Then
                Me.lblメーカーNmFrom.Text = C_NULLSTR
            End If
        End If
' NO_ERROR resets the cancel flag as the other handlers do, so Home picks and skipped checks also
' reach this reset.
NO_ERROR:
        'エラーがなければ抜ける
        mblnChk_Cancel = False '抜け処理解除
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtメーカーFrom.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    '''<summary>
    '''    LostFocusイベント(メーカーCodeTo)
    '''</summary>
    '''<remarks>
    '''</remarks>
    Private Sub txtメーカーTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtメーカーTo.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '[F3:ダミー項目]または[F5:Home項目]からのフォーカス移動はチェック行わない。
        If (Me.mintHomeFlag = C_FocusSet) Then
            ' Same Home pick handling as the From box, applied to the To box and its label.
            txtメーカーTo.Text = Me.mstrCd
            lblメーカーNmTo.Text = Me.mstrNm
            Me.mintHomeFlag = C_FocusReset
            GoTo NO_ERROR
        End If

        '抜け処理中、または[F8:抜け処理]入力時はチェックを行なわない
        If mblnChk_Cancel = True Or txtメーカーTo.NnsErrValue = True Then
            GoTo NO_CHECK
        End If

        '入ってなかったらMaxをセットする
        If txtメーカーTo.Text = C_NULLSTR Then
            ' An empty To gets mlngInitTo. This path falls through to NO_ERROR, so the filled
            ' value is still range-checked.
            txtメーカーTo.Text = gudt項目Data(C_メーカー).mlngInitTo
            txtメーカーTo.Focus()
            mblnERR_On = True
        Else
            '９桁より大きい部分（ダミーをカット）
            Dim intCd As Integer = CInt(Mid(txtメーカーTo.Text, 1, 9))
            Me.lblメーカーNmTo.Text = fncMaker_Nm_Get(intCd)

            ' The all-nines code has its name blanked, matching the C_ZERO rule on the From side.
            If txtメーカーTo.Text = "999999999" Then
                Me.lblメーカーNmTo.Text = C_NULLSTR
            End If
        End If
' The label comes before the range check, so a Home-selected value is still compared with From.
' A skipped check jumps past it to NO_CHECK.
NO_ERROR:
        ' Long comparison: From 300 and To 250 show the message and return focus to To, while From
        ' 250 and To 250 pass and clear the message.
        If CLng(txtメーカーFrom.Text) > CLng(txtメーカーTo.Text) Then

            With gobjCommDB
                If .FncGET_MSG(C_MSG16, C_MSG16_16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txtメーカーTo.Focus()
                mblnERR_On = True
            End With
        Else
            CntFP.mcntFPstrMsg = C_NULLSTR
            CntFP.cntsubFP_Disp(5)
        End If
NO_CHECK:

        'エラーがなければ抜ける
        mblnChk_Cancel = False '抜け処理解除
        If mblnERR_On = True Then
            mblnChk_Cancel = True
        End If
        If txtメーカーTo.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ''' <summary>
    '''     KeyDownイベント(メーカー)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub txtメーカーFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtメーカーFrom.KeyDown
        '複写可なら複写させる
        If gudt項目Data(C_メーカー).mintCopyFlag = C_Copy_可 _
        AndAlso (e.KeyCode = Keys.Enter _
        Or e.KeyCode = Keys.Home) Then
            ' Same copy rule as the dummy rows: a non-empty, non-C_ZERO From is copied into To on
            ' Enter or Home.
            If txtメーカーFrom.Text = C_NULLSTR Then
            ElseIf txtメーカーFrom.Text = C_ZERO Then
            Else
                txtメーカーTo.Text = txtメーカーFrom.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' DoubleClickイベント(メーカー)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub txtメーカーFrom_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtメーカーFrom.DoubleClick
        'カレンダー処理実行
        subタグ処理()
    End Sub

    ''' <summary>
    ''' A text box takes focus when clicked, so a double-click runs the Home/tag action for the box
    ''' that was clicked.
    ''' </summary>
    Private Sub txtメーカーTo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtメーカーTo.DoubleClick
        'カレンダー処理実行
        subタグ処理()
    End Sub

    ''' <summary>
    ''' Same guard as the class label: an item flagged C_ToTxt_使用不 ignores the click.
    ''' </summary>
    Private Sub lblメーカー_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblメーカー.MouseClick
        'ホーム端が無い項目の場合
        If gudt項目Data(C_メーカー).mintToTxtFlag = C_ToTxt_使用不 Then
            Exit Sub
        End If
        subタグ処理()

    End Sub

    ''' <summary>
    ''' Opens the maker From list at full width below the maker row, with at most 10 items visible,
    ''' as for the class combos.
    ''' </summary>
    Private Sub cboメーカーFrom_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboメーカーFrom.DropDown
        With cboメーカーFrom
            .SetBounds(C_ComboBoxX_From, gudt項目Data(C_メーカー).mintPosY + C_CalendarY_Space,
                        C_ComboBoxWidth, C_ComboBoxHeight)
            .MaxDropDownItems = 10
        End With
    End Sub

#End Region

End Class
