' Declares the designer constructor, disposal and the form-wide state of mFrmMT0902: the
' screen-definition XmlData with an XmlSerializer for that type, a Shift_JIS encoding, a
' 61-element flag array, a text box array, key flags and record counters.
Partial Public Class mFrmMT0902
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the form's controls, so it must run before any code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes components only on a managed dispose, and only when it is not Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。

    ''' <summary>
    ''' 画面定義体
    ''' </summary>
    Public mbln有効(60) As Boolean        '有(True)/無(False)
    Private mintMax_項目 As Integer = 60

    ''' <summary>
    ''' パス・ファイル名
    ''' </summary>
    Private mstr画面定義_File As String = "\INI\MT0902_売掛入金モニター（金種別）.xml"
    Private Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    ''' <summary>
    ''' XML格納クラス
    ''' </summary>
    Public mXml画面定義 As New XmlData            '一覧項目、画面項目
    Private serializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

    Private cntTextBox(mintMax_項目) As TextBox
    ''' <summary>
    ''' Upper bound 24 gives 25 flags, indexes 0 through 24.
    ''' </summary>
    Private Fkey(24) As Boolean

#Region "メンバー変数"
    Private mconCONTROL As New System.Windows.Forms.Control
    ''レコード件数
    Private mdecRec_Cnt As Decimal = 0
    ''レコード件数
    Private mdecRec_Cnt_M As Decimal = 0
    ''レコード件数
    Private mdecRec_Cnt_T As Decimal = 0
    Private mintHomeFlag As Integer = 0
#End Region


End Class
