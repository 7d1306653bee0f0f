' Declares the state, layout constants and control fields of a form built around numbered
' condition items. Each item from 1 to 30 has a From and To pair of text-box tags, and pixel
' constants place combo boxes and calendars relative to those items. Flags, query-string fields
' and the current text box with its tag hold state between event handlers. No logic runs here, and
' Option Strict Off allows late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On

Imports ActiveReports.Viewer
Imports System.Text
Imports System.Xml.Serialization

Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region "メンバー変数 , 定数定義"

    ''' <summary>
    ''' Holds a file name as a string; nothing here loads it, so its content depends on whoever
    ''' assigns it.
    ''' </summary>
    Private mstrXml画面定義_File As String

    ''' <summary>
    ''' Form-wide Boolean flags that default to False; any handler that sets one must reset it,
    ''' because nothing here clears them.
    ''' </summary>
    Private mblnChk_Cancel As Boolean
    Private mblnERR_On As Boolean
    Private mblnFButton_On As Boolean

    ''' <summary>
    ''' The whole query string is kept apart from its main, WHERE and ORDER fragments, so each
    ''' fragment can be held on its own.
    ''' </summary>
    Private mstrSQL As String
    Private mstrSQL_Main As String
    Private mstrSQL_Where As String
    Private mstrSQL_Order As String

    ''' <summary>
    ''' A code and name pair kept as plain strings; both start as Nothing until assigned.
    ''' </summary>
    Private mstrCd As String
    Private mstrNm As String

    ''' <summary>
    ''' The text box currently being worked on, paired with an integer tag that can be compared with
    ''' the From/To tag constants below.
    ''' </summary>
    Private mTxtBox As NnsTextBox.NnsTextBox
    Private mintTag As Integer

    ''' <summary>
    ''' Integer codes for command actions; the values 1, 3, 5, 6, 7, 8, 13 and 17 have gaps, so they
    ''' are identifiers and not a dense index.
    ''' </summary>
    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F印刷 As Integer = 5
    Private Const F即印刷 As Integer = 6
    Private Const FＰＤＦ As Integer = 7
    Private Const FＣＳＶ As Integer = 8
    Private Const F担当 As Integer = 13
    Private Const F設定 As Integer = 17

    ''' <summary>
    ''' Fixed pixel coordinates for placing controls; changing one moves only the controls
    ''' positioned with it.
    ''' </summary>
    Private Const C_Left_A As Integer = 152
    Private Const C_Left_B As Integer = 355
    Private Const C_Left_C As Integer = 387
    Private Const C_Left_D As Integer = 695
    Private Const C_Left_E As Integer = 335
    Private Const C_Left_F As Integer = 570
    Private Const C_Top_A As Integer = 34
    Private Const C_Top_B As Integer = 6

    ''' <summary>
    ''' Item numbers run from 1 to 30 with no gaps, which is what lets the From/To tag rule below
    ''' give every item its own pair of tags.
    ''' </summary>
    Private Const C_日付 As Integer = 1
    Private Const C_時間 As Integer = 2
    Private Const C_店舗 As Integer = 3
    Private Const C_大分 As Integer = 4
    Private Const C_分類 As Integer = 5
    Private Const C_部門 As Integer = 6
    Private Const C_仕入 As Integer = 7
    Private Const C_メーカー As Integer = 8
    Private Const C_クラス As Integer = 9
    Private Const C_商品 As Integer = 10
    Private Const C_担当 As Integer = 11
    Private Const C_顧客 As Integer = 12
    Private Const C_客層 As Integer = 13
    Private Const C_酒級 As Integer = 14
    Private Const C_レジ番号 As Integer = 15
    Private Const C_棚番号 As Integer = 16
    Private Const C_端末番号 As Integer = 17
    Private Const C_区分 As Integer = 18
    Private Const C_振替区分 As Integer = 19
    Private Const C_伝票番号 As Integer = 20
    Private Const C_特売 As Integer = 21
    Private Const C_委託 As Integer = 22
    Private Const C_移動先店舗 As Integer = 23
    Private Const C_年月 As Integer = 24
    Private Const C_伝票日付 As Integer = 25
    Private Const C_入荷日付 As Integer = 26
    Private Const C_発注日付 As Integer = 27
    Private Const C_ダミー1 As Integer = 28
    Private Const C_ダミー2 As Integer = 29
    Private Const C_ダミー3 As Integer = 30
    ' 項目のテキストボックスのタグ（From = 項目×2－1、To = 項目×2）
    Private Const C_日付_From As Integer = 1
    Private Const C_日付_To As Integer = 2
    Private Const C_時間_From As Integer = 3
    Private Const C_時間_To As Integer = 4
    ''' <summary>
    ''' Tag constants exist only for some items, and each one follows the rule. For example, メーカー is
    ''' item 8, so From = 8×2−1 = 15 and To = 16, and ダミー3 is item 30, giving 59 and 60.
    ''' </summary>
    Private Const C_メーカー_From As Integer = 15
    Private Const C_メーカー_To As Integer = 16
    Private Const C_クラス_From As Integer = 17
    Private Const C_クラス_To As Integer = 18
    Private Const C_商品_From As Integer = 19
    Private Const C_商品_To As Integer = 20
    Private Const C_顧客_From As Integer = 23
    Private Const C_顧客_To As Integer = 24
    Private Const C_酒級_From As Integer = 27
    Private Const C_酒級_To As Integer = 28
    Private Const C_レジ番号_From As Integer = 29
    Private Const C_レジ番号_To As Integer = 30
    Private Const C_区分_From As Integer = 35
    Private Const C_区分_To As Integer = 36
    Private Const C_振替区分_From As Integer = 37
    Private Const C_振替区分_To As Integer = 38
    Private Const C_伝票番号_From As Integer = 39
    Private Const C_伝票番号_To As Integer = 40
    Private Const C_特売_From As Integer = 41
    Private Const C_特売_To As Integer = 42
    Private Const C_委託_From As Integer = 43
    Private Const C_委託_To As Integer = 44
    Private Const C_移動先店舗_From As Integer = 45
    Private Const C_移動先店舗_To As Integer = 46
    ''' <summary>
    ''' 年月 is item 24, so its tags are 24×2−1 = 47 and 48; keep this pairing if item numbers are
    ''' ever renumbered.
    ''' </summary>
    Private Const C_年月_From As Integer = 47
    Private Const C_年月_To As Integer = 48
    Private Const C_伝票日付_From As Integer = 49
    Private Const C_伝票日付_To As Integer = 50
    Private Const C_入荷日付_From As Integer = 51
    Private Const C_入荷日付_To As Integer = 52
    Private Const C_発注日付_From As Integer = 53
    Private Const C_発注日付_To As Integer = 54
    Private Const C_ダミー1_From As Integer = 55
    Private Const C_ダミー1_To As Integer = 56
    Private Const C_ダミー2_From As Integer = 57
    Private Const C_ダミー2_To As Integer = 58
    Private Const C_ダミー3_From As Integer = 59
    Private Const C_ダミー3_To As Integer = 60

    ' コンボボックス・カレンダーの項目からの下げ幅、ラジオボタンのグループ数
    Private Const C_CalendarY_Space As Integer = 6
    ''' <summary>
    ''' The number of radio-button groups, two.
    ''' </summary>
    Private Const C_RBNGROUPCOUNT As Integer = 2


    ' 集計区分の定数定義追加
    Private Const C_基本 As Integer = 0
    ''' <summary>
    ''' Aggregation-type values 0 and 1; they are a separate scale from the item numbers above.
    ''' </summary>
    Private Const C_バラ As Integer = 1

    ' 帳票区分定数定義
    Private Const C_仕入_T As Integer = 36
    ''' <summary>
    ''' Report-type codes 33, 34, 36, 38 and 39 have gaps and overlap the range of the item tags, so
    ''' they must not be mixed with tag numbers. For example, 仕入 is item 7, while its report code is
    ''' 36.
    ''' </summary>
    Private Const C_売上_T As Integer = 34
    Private Const C_移動_T As Integer = 38
    Private Const C_発注_T As Integer = 33
    Private Const C_棚卸_T As Integer = 39

    ''' <summary>
    ''' The To column sits to the right of the From column: calendars by 808−575 = 233 pixels and
    ''' combo boxes by 608−373 = 235 pixels.
    ''' </summary>
    Private Const C_CalendarX_From As Integer = 575
    Private Const C_CalendarX_To As Integer = 808
    Private Const C_CalendarWidth As Integer = 136
    Private Const C_CalendarHeight As Integer = 145
    Private Const C_ComboBoxX_From As Integer = 373
    Private Const C_ComboBoxX_To As Integer = 608
    ''' <summary>
    ''' The _Min variants shift both combo columns right by the same 182 pixels (555−373 and
    ''' 790−608) and go with the narrow width of 20 instead of 200.
    ''' </summary>
    Private Const C_ComboBoxX_From_Min As Integer = 555
    Private Const C_ComboBoxX_To_Min As Integer = 790
    Private Const C_ComboBoxWidth As Integer = 200
    Private Const C_ComboBoxWidth_Min As Integer = 20
    Private Const C_ComboBoxHeight As Integer = 20

#End Region

    ''' <summary>
    ''' The standard WinForms container type for components created with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses attach event handlers, and assigning a new instance
    ''' to the field moves those handlers to the new control automatically.
    ''' </summary>
    Friend WithEvents lbl商品から As System.Windows.Forms.Label
    Friend WithEvents lblクラスから As System.Windows.Forms.Label
    Friend WithEvents lblメーカーから As System.Windows.Forms.Label
    Friend WithEvents lbl仕入から As System.Windows.Forms.Label
    Friend WithEvents lbl日付から As System.Windows.Forms.Label
    Friend WithEvents lbl部門から As System.Windows.Forms.Label
    Friend WithEvents lbl分類から As System.Windows.Forms.Label
    Friend WithEvents lbl大分類から As System.Windows.Forms.Label
    Friend WithEvents lbl店舗から As System.Windows.Forms.Label
    Friend WithEvents lbl時間から As System.Windows.Forms.Label
    Friend WithEvents lbl担当から As System.Windows.Forms.Label
    Friend WithEvents lbl顧客から As System.Windows.Forms.Label
    Friend WithEvents lbl客層から As System.Windows.Forms.Label
    Friend WithEvents lbl酒級から As System.Windows.Forms.Label
    Friend WithEvents lbl棚番号から As System.Windows.Forms.Label
    Friend WithEvents lbl端末番号から As System.Windows.Forms.Label
    Friend WithEvents lblレジ番号から As System.Windows.Forms.Label
    Friend WithEvents lblレジ番号 As System.Windows.Forms.Label
    Friend WithEvents lbl区分から As System.Windows.Forms.Label
    Friend WithEvents lbl区分 As System.Windows.Forms.Label
    Friend WithEvents lbl振替区分から As System.Windows.Forms.Label
    Friend WithEvents lbl振替区分 As System.Windows.Forms.Label
    Friend WithEvents lbl伝票番号から As System.Windows.Forms.Label
    ''' <summary>
    ''' Combo boxes for the From side of the item ranges; not every item has a From box declared
    ''' here.
    ''' </summary>
    Friend WithEvents cbo入荷日付From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo伝票日付From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo委託From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo伝票番号From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo振替区分From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo区分From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo端末番号From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo棚番号From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo酒級From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo客層From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo時間From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo日付From As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Combo boxes for the To side of the item ranges, one field per item that has a To box.
    ''' </summary>
    Friend WithEvents cbo年月To As System.Windows.Forms.ComboBox
    Friend WithEvents cboダミー3To As System.Windows.Forms.ComboBox
    Friend WithEvents cboダミー2To As System.Windows.Forms.ComboBox
    Friend WithEvents cboダミー1To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo発注日付To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo入荷日付To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo伝票日付To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo委託To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo伝票番号To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo振替区分To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo区分To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo端末番号To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo棚番号To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo酒級To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo客層To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo時間To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo日付To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo移動先店舗To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo特売To As System.Windows.Forms.ComboBox
    Friend WithEvents cboレジ番号To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo顧客To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo担当To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo商品To As System.Windows.Forms.ComboBox
    Friend WithEvents cboクラスTo As System.Windows.Forms.ComboBox
    Friend WithEvents cboメーカーTo As System.Windows.Forms.ComboBox
    Friend WithEvents cbo仕入To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo部門To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo分類To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo大分類To As System.Windows.Forms.ComboBox
    Friend WithEvents cbo店舗To As System.Windows.Forms.ComboBox

End Class
