' Declares the form's text box fields as NnsTextBox with WithEvents, so Handles clauses in any
' part of this partial class can attach to their events; most are From and To pairs sharing a name
' stem.
Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "


    ''' <summary>
    ''' This field and the next three are declared as To fields with no From field beside them.
    ''' </summary>
    Private WithEvents txt大分類To As NnsTextBox.NnsTextBox
    Private WithEvents txt店舗To As NnsTextBox.NnsTextBox
    Private WithEvents txt時間To As NnsTextBox.NnsTextBox
    Private WithEvents txt担当To As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' From here on, each pair lists its To field first and its From field second.
    ''' </summary>
    Private WithEvents txt担当From As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客To As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客From As NnsTextBox.NnsTextBox
    Private WithEvents txt客層To As NnsTextBox.NnsTextBox
    Private WithEvents txt客層From As NnsTextBox.NnsTextBox
    Private WithEvents txt酒級To As NnsTextBox.NnsTextBox
    Private WithEvents txt酒級From As NnsTextBox.NnsTextBox
    Private WithEvents txt棚番号To As NnsTextBox.NnsTextBox
    Private WithEvents txt棚番号From As NnsTextBox.NnsTextBox
    Private WithEvents txt端末番号To As NnsTextBox.NnsTextBox
    Private WithEvents txt端末番号From As NnsTextBox.NnsTextBox
    Private WithEvents txtレジ番号To As NnsTextBox.NnsTextBox
    Private WithEvents txtレジ番号From As NnsTextBox.NnsTextBox
    Private WithEvents txt区分To As NnsTextBox.NnsTextBox
    Private WithEvents txt区分From As NnsTextBox.NnsTextBox
    Private WithEvents txt振替区分To As NnsTextBox.NnsTextBox
    Private WithEvents txt振替区分From As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' Like the first four, this To field has no From partner.
    ''' </summary>
    Private WithEvents txt伝票番号To As NnsTextBox.NnsTextBox
#End Region
End Class
