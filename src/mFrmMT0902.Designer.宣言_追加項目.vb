Partial Class mFrmMT0902
	Inherits System.Windows.Forms.Form

	Friend WithEvents lbl発注日付 As System.Windows.Forms.Label
	Friend WithEvents lblダミー1 As System.Windows.Forms.Label
	Friend WithEvents lblダミー2 As System.Windows.Forms.Label
	Friend WithEvents lblダミー3 As System.Windows.Forms.Label
	''' <summary>
	''' Each input kind gets a From box here and a matching To box further down, so adding an item
	''' means declaring both boxes plus its から label.
	''' </summary>
	Private WithEvents txt特売From As NnsTextBox.NnsTextBox
	Private WithEvents txt委託From As NnsTextBox.NnsTextBox
	Private WithEvents txt移動先店舗From As NnsTextBox.NnsTextBox
	Private WithEvents txt年月From As NnsTextBox.NnsTextBox
	Private WithEvents txt伝票日付From As NnsTextBox.NnsTextBox
	Private WithEvents txt入荷日付From As NnsTextBox.NnsTextBox
	Private WithEvents txt発注日付From As NnsTextBox.NnsTextBox
	Private WithEvents txtダミー1From As NnsTextBox.NnsTextBox
	Private WithEvents txtダミー2From As NnsTextBox.NnsTextBox
	Private WithEvents txtダミー3From As NnsTextBox.NnsTextBox
	''' <summary>
	''' There is one から label per From/To pair; this list is not in the same order as the text
	''' boxes.
	''' </summary>
	Friend WithEvents lbl特売から As System.Windows.Forms.Label
	Friend WithEvents lbl年月から As System.Windows.Forms.Label
	Friend WithEvents lbl委託から As System.Windows.Forms.Label
	Friend WithEvents lbl移動先店舗から As System.Windows.Forms.Label
	Friend WithEvents lbl伝票日付から As System.Windows.Forms.Label
	Friend WithEvents lbl入荷日付から As System.Windows.Forms.Label
	Friend WithEvents lbl発注日付から As System.Windows.Forms.Label
	Friend WithEvents lblダミー1から As System.Windows.Forms.Label
	Friend WithEvents lblダミー2から As System.Windows.Forms.Label
	Friend WithEvents lblダミー3から As System.Windows.Forms.Label
	''' <summary>
	''' The To boxes follow the same order as the From boxes above, so each pair lines up by
	''' position.
	''' </summary>
	Private WithEvents txt特売To As NnsTextBox.NnsTextBox
	Private WithEvents txt委託To As NnsTextBox.NnsTextBox
	Private WithEvents txt移動先店舗To As NnsTextBox.NnsTextBox
	Private WithEvents txt年月To As NnsTextBox.NnsTextBox
	Private WithEvents txt伝票日付To As NnsTextBox.NnsTextBox
	Private WithEvents txt入荷日付To As NnsTextBox.NnsTextBox
	Private WithEvents txt発注日付To As NnsTextBox.NnsTextBox
	Private WithEvents txtダミー1To As NnsTextBox.NnsTextBox
	Private WithEvents txtダミー2To As NnsTextBox.NnsTextBox
	Private WithEvents txtダミー3To As NnsTextBox.NnsTextBox
	''' <summary>
	''' In this list, name labels are declared only for the From side of the first seven items; the
	''' ダミー items get none.
	''' </summary>
	Friend WithEvents lbl特売NmFrom As System.Windows.Forms.Label
	Friend WithEvents lbl委託NmFrom As System.Windows.Forms.Label
	Friend WithEvents lbl移動先店舗NmFrom As System.Windows.Forms.Label
	Friend WithEvents lbl年月NmFrom As System.Windows.Forms.Label
	Friend WithEvents lbl伝票日付NmFrom As System.Windows.Forms.Label
	Friend WithEvents lbl入荷日付NmFrom As System.Windows.Forms.Label
	''' <summary>
	''' Because these fields are WithEvents, assigning a new control instance moves any
	''' Handles-clause handlers onto it, so a field must be assigned before its events are expected.
	''' </summary>
	Friend WithEvents lbl発注日付NmFrom As System.Windows.Forms.Label
End Class
