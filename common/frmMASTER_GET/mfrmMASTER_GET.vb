Imports System.Data.OracleClient

Namespace frmMASTER_GET

    ''' <summary>
    ''' マスター検索画面（モーダル）：会社 mintInKaisya、マスター番号 mintInMaster のコードと名称の一覧から一件選ぶ。
    ''' 店舗ごとのマスターは店舗 mlngInCond1_From ～ mlngInCond1_To に絞る。
    ''' Enter かダブルクリックで選んだ行を mlngOutCD / mstrOutNM に入れ mblnOutFlag = True で閉じ、Esc は False で閉じる。
    ''' 条件行（mblnInCondN_Flag）は立っているときだけ一覧の上に出し、その分は呼出し側が Height で広げる。
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits Form

        ''' <summary>
        ''' Set by the caller before showing; the list query runs on it directly through
        ''' ExecuteReader.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjCmn As New clsCommDB.mclsCommDB

        'インプット
        Public mintInMaster As Integer              'マスター番号
        Public mintInKaisya As Integer              '会社
        ''' <summary>
        ''' Controls whether lblCond1 is shown; the From and To values below bound the TENPO filter
        ''' only for per-store masters.
        ''' </summary>
        Public mblnInCond1_Flag As Boolean          '条件１（店舗）の表示
        Public mstrInCond1_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        ''' <summary>
        ''' Condition 2 is only displayed in lblCond2; its range is not part of the query.
        ''' </summary>
        Public mblnInCond2_Flag As Boolean          '条件２の表示
        Public mstrInCond2_Name As String
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        'アウトプット
        Public mblnOutFlag As Boolean               'True - 選択 / False - キャンセル
        ''' <summary>
        ''' Taken from the selected row's Tag, which holds the code as a Long.
        ''' </summary>
        Public mlngOutCD As Long
        Public mstrOutNM As String

        Friend WithEvents lblCond1 As Label
        Friend WithEvents lblCond2 As Label
        Friend WithEvents lvwMaster As ListView
        ''' <summary>
        ''' Captured when the form is shown and given focus again when it is hidden.
        ''' </summary>
        Private mctl呼出元 As Control               '呼び出し元の入力項目

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            lblCond1 = New Label
            lblCond2 = New Label
            lvwMaster = New ListView
            SuspendLayout()

            lvwMaster.Dock = DockStyle.Fill
            lvwMaster.View = View.Details
            lvwMaster.FullRowSelect = True
            lvwMaster.MultiSelect = False
            lvwMaster.HideSelection = False
            lvwMaster.Columns.Add("コード", 130, HorizontalAlignment.Right)
            lvwMaster.Columns.Add("名称", 250, HorizontalAlignment.Left)

            lblCond1.Dock = DockStyle.Top
            lblCond1.Height = 25
            lblCond1.TextAlign = ContentAlignment.MiddleLeft
            lblCond2.Dock = DockStyle.Top
            lblCond2.Height = 25
            lblCond2.TextAlign = ContentAlignment.MiddleLeft

            '後から加えた Top が上に並ぶ：条件１、条件２、一覧の順
            Controls.Add(lvwMaster)
            Controls.Add(lblCond2)
            Controls.Add(lblCond1)
            Size = New Size(420, 475)
            FormBorderStyle = FormBorderStyle.FixedDialog
            KeyPreview = True
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            Text = "マスター検索"
            ResumeLayout(False)
        End Sub

        '----------------------------------------------------------------------------
        '機能      :マスター番号の表名と名称
        '戻り値    :表名（該当なしは ""） / blnTenpo - 店舗ごとのマスター
        '----------------------------------------------------------------------------
        Private Function fncMaster_Table(ByVal intMaster As Integer, ByRef strName As String, ByRef blnTenpo As Boolean) As String
            ' Cleared first so an unknown number never leaves a stale True.
            blnTenpo = False
            Select Case intMaster
                Case 3 : strName = "店舗" : Return "TENPO"
                Case 4 : strName = "レジ" : blnTenpo = True : Return "REGMF"
                Case 5 : strName = "大分類" : Return "DBNRI"
                Case 6 : strName = "分類" : Return "BUNRI"
                Case 7 : strName = "部門" : Return "BUMON"
                Case 8 : strName = "仕入" : Return "SIIRE"
                Case 9 : strName = "メーカー" : Return "MAKER"
                Case 10 : strName = "商品" : blnTenpo = True : Return "SYOHN"
                Case 14 : strName = "担当" : Return "TANTO"
                Case 18 : strName = "特売" : blnTenpo = True : Return "TOKNM"
                Case 20 : strName = "売価変更名" : blnTenpo = True : Return "BAINM"
                Case 22 : strName = "顧客" : Return "KMF"
                Case 23 : strName = "クラス" : Return "CLASS"
                Case 28 : strName = "ミックスマッチ" : blnTenpo = True : Return "MIXMT"
            End Select
            ' Unknown numbers give an empty table name, so the list stays empty and the title
            ' reads only "マスター検索". Example: 10 gives SYOHN, per store, with the title "商品マスター検索".
            strName = ""
            Return ""
        End Function

        '表示のたびに条件行と一覧を作り直す
        Private Sub mfrmMASTER_GET_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
            If Visible = False Then
                '閉じたら呼び出し元の入力項目へフォーカスを戻す
                If mctl呼出元 IsNot Nothing AndAlso mctl呼出元.CanFocus Then mctl呼出元.Focus()
                Exit Sub
            End If
            ' Each visible form other than this one overwrites the candidate, so with several open
            ' the last one in OpenForms wins.
            mctl呼出元 = Nothing
            For Each frm As Form In Application.OpenForms
                If frm IsNot Me AndAlso frm.Visible Then mctl呼出元 = frm.ActiveControl
            Next
            ' Outputs are reset on each showing, so closing by any route other than a selection
            ' reports no choice.
            mblnOutFlag = False
            mlngOutCD = 0
            mstrOutNM = ""
            ' A hidden Dock Top label takes no space, so the list fills the freed height.
            lblCond1.Visible = mblnInCond1_Flag
            lblCond1.Text = mstrInCond1_Name & "：" & mlngInCond1_From & " ～ " & mlngInCond1_To
            lblCond2.Visible = mblnInCond2_Flag
            lblCond2.Text = mstrInCond2_Name & "：" & mlngInCond2_From & " ～ " & mlngInCond2_To
            ' The list is re-read on every showing, so changed inputs take effect the next time
            ' the form is shown.
            Call psbMaster_List()
            ' Focus on the list lets arrow keys and Enter work at once.
            ActiveControl = lvwMaster
        End Sub

        '----------------------------------------------------------------------------
        '機能      :マスターのコードと名称を一覧に読む
        '----------------------------------------------------------------------------
        Private Sub psbMaster_List()
            Dim strName As String = ""
            Dim blnTenpo As Boolean
            Dim strTable As String = fncMaster_Table(mintInMaster, strName, blnTenpo)

            lvwMaster.Items.Clear()
            Text = strName & "マスター検索"
            If strTable = "" Then Exit Sub

            Dim strSQL As String = "SELECT CD, NM FROM " & strTable & " WHERE KAISYA = :KAISYA"
            ' BETWEEN is inclusive at both ends, e.g. From 1 and To 3 keeps stores 1, 2 and 3.
            If blnTenpo Then strSQL = strSQL & " AND TENPO BETWEEN :TENPO_FROM AND :TENPO_TO"
            strSQL = strSQL & " ORDER BY CD"

            ' Suppresses repainting while rows are added one by one.
            lvwMaster.BeginUpdate()
            Using cmd As New OracleCommand(strSQL, mcnnMate)
                cmd.Parameters.AddWithValue(":KAISYA", mintInKaisya)
                If blnTenpo Then
                    cmd.Parameters.AddWithValue(":TENPO_FROM", mlngInCond1_From)
                    cmd.Parameters.AddWithValue(":TENPO_TO", mlngInCond1_To)
                End If
                Using rdr As OracleDataReader = cmd.ExecuteReader()
                    Do While rdr.Read()
                        ' Converting through CLng shows the code as a plain number in the
                        ' right-aligned column.
                        Dim lvi As New ListViewItem(CLng(rdr("CD")).ToString())
                        ' DBNull.ToString gives an empty string, so a null name appears blank.
                        lvi.SubItems.Add(rdr("NM").ToString())
                        lvi.Tag = CLng(rdr("CD"))
                        lvwMaster.Items.Add(lvi)
                    Loop
                End Using
            End Using
            lvwMaster.EndUpdate()

            If lvwMaster.Items.Count > 0 Then
                ' Preselecting the first row lets Enter return it without further input.
                lvwMaster.Items(0).Selected = True
                lvwMaster.Items(0).Focused = True
            End If
        End Sub

        '----------------------------------------------------------------------------
        '機能      :選択行を返して閉じる（選択行が無ければ何もしない）
        '----------------------------------------------------------------------------
        Private Sub psbMaster_Select()
            ' With an empty list or no selection, Enter leaves the form open.
            If lvwMaster.SelectedItems.Count = 0 Then Exit Sub
            mlngOutCD = CLng(lvwMaster.SelectedItems(0).Tag)
            mstrOutNM = lvwMaster.SelectedItems(0).SubItems(1).Text
            mblnOutFlag = True
            ' Setting DialogResult closes the modal form; KeyPreview sends Enter and Esc to the
            ' form before the list sees them.
            DialogResult = DialogResult.OK
        End Sub

        Private Sub lvwMaster_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvwMaster.DoubleClick
            Call psbMaster_Select()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :Enter - 選択 / Esc - キャンセル
        '----------------------------------------------------------------------------
        Private Sub mfrmMASTER_GET_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
            Select Case e.KeyCode
                Case Keys.Enter
                    Call psbMaster_Select()
                    e.Handled = True
                Case Keys.Escape
                    mblnOutFlag = False
                    DialogResult = DialogResult.Cancel
                    e.Handled = True
            End Select
        End Sub

    End Class

End Namespace
