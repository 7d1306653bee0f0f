Partial Class mFrmMT0902
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Labels come in three sets per item name, with the suffixes NmFrom, NmTo and Note. As
    ''' WithEvents fields, any method declared with a Handles clause on one of them is attached to
    ''' whichever Label instance the field currently holds, and reassigning the field moves that
    ''' handler to the new instance.
    ''' </summary>
    Friend WithEvents lblダミー1NmFrom As System.Windows.Forms.Label
    Friend WithEvents lblダミー2NmFrom As System.Windows.Forms.Label
    Friend WithEvents lblダミー3NmFrom As System.Windows.Forms.Label
    ''' <summary>
    ''' The NmTo set names items such as 特売, 委託 and 移動先店舗 that the NmFrom fields declared here do
    ''' not include, so the From and To label sets are not one-to-one in this declaration list.
    ''' </summary>
    Friend WithEvents lbl特売NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl委託NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl移動先店舗NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl年月NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl伝票日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl入荷日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lbl発注日付NmTo As System.Windows.Forms.Label
    Friend WithEvents lblダミー1NmTo As System.Windows.Forms.Label
    Friend WithEvents lblダミー2NmTo As System.Windows.Forms.Label
    Friend WithEvents lblダミー3NmTo As System.Windows.Forms.Label
    ''' <summary>
    ''' Note labels repeat the same item names as the NmTo set, one per item.
    ''' </summary>
    Friend WithEvents lbl特売Note As System.Windows.Forms.Label
    Friend WithEvents lbl委託Note As System.Windows.Forms.Label
    Friend WithEvents lbl移動先店舗Note As System.Windows.Forms.Label
    Friend WithEvents lbl年月Note As System.Windows.Forms.Label
    Friend WithEvents lbl伝票日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl入荷日付Note As System.Windows.Forms.Label
    Friend WithEvents lbl発注日付Note As System.Windows.Forms.Label
    Friend WithEvents lblダミー1Note As System.Windows.Forms.Label
    Friend WithEvents lblダミー2Note As System.Windows.Forms.Label
    Friend WithEvents lblダミー3Note As System.Windows.Forms.Label
    ''' <summary>
    ''' Two group boxes each pair with four radio buttons whose names end in _1 or _2, matching the
    ''' box number. The declarations alone do not set which container each button is placed in.
    ''' </summary>
    Friend WithEvents gbxMain1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbxMain2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn4_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The From and To month calendars are declared as a pair, following the same From/To naming as
    ''' the labels.
    ''' </summary>
    Friend WithEvents mclMCalenderFrom As System.Windows.Forms.MonthCalendar
    Friend WithEvents mclMCalenderTo As System.Windows.Forms.MonthCalendar
    ''' <summary>
    ''' Combo boxes are declared only with the From suffix, and none has a To counterpart in this
    ''' list.
    ''' </summary>
    Friend WithEvents cbo移動先店舗From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo特売From As System.Windows.Forms.ComboBox
    Friend WithEvents cboレジ番号From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo顧客From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo担当From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo商品From As System.Windows.Forms.ComboBox
    Friend WithEvents cboクラスFrom As System.Windows.Forms.ComboBox
    Friend WithEvents cboメーカーFrom As System.Windows.Forms.ComboBox
    Friend WithEvents cbo仕入From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo部門From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo分類From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo大分類From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo店舗From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo年月From As System.Windows.Forms.ComboBox
    Friend WithEvents cboダミー3From As System.Windows.Forms.ComboBox
    Friend WithEvents cboダミー2From As System.Windows.Forms.ComboBox
    Friend WithEvents cboダミー1From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo発注日付From As System.Windows.Forms.ComboBox
End Class
