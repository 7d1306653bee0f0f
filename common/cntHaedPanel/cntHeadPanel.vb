Namespace cntHaedPanel

    '-----------------------------------------------------------------------------------
    '機能      :ヘッダーパネル。mcntHP_NAME の 0:タイトル 1:システム名 2:バージョン 3～8:店舗・端末・担当者の見出しと値
    '           :9:担当者名 を mcntHP_Disp で表示する
    '-----------------------------------------------------------------------------------
    Public Class cntHeadPanel
        Inherits UserControl

        ''' <summary>
        ''' Text for the ten labels by index; assign the entries, then call mcntHP_Disp to show
        ''' them.
        ''' </summary>
        Public mcntHP_NAME(9) As String

        Private mlblName(9) As Label

        Public Sub New()
            For intI As Integer = 0 To 9
                mlblName(intI) = New Label
                mlblName(intI).Name = "lblName" & intI
                ' AutoSize makes each label's Width follow its text, which OnLayout needs for
                ' right alignment.
                mlblName(intI).AutoSize = True
                Controls.Add(mlblName(intI))
            Next
            ' The title is not auto-sized, because OnLayout stretches it over the full width.
            mlblName(0).AutoSize = False
            mlblName(0).TextAlign = ContentAlignment.MiddleCenter
            mlblName(0).Font = New Font(Font.FontFamily, 16, FontStyle.Bold)
            mcntHP_Init()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :全項目を消去して表示し直す
        '----------------------------------------------------------------------------
        Public Sub mcntHP_Init()
            For intI As Integer = 0 To 9
                mcntHP_NAME(intI) = ""
            Next
            mcntHP_Disp()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :表示
        '----------------------------------------------------------------------------
        Public Sub mcntHP_Disp()
            For intI As Integer = 0 To 9
                mlblName(intI).Text = mcntHP_NAME(intI)
            Next
            ' Changed texts change the auto-sized widths, so layout is redone to keep the
            ' right-aligned labels in place.
            PerformLayout()
        End Sub

        '----------------------------------------------------------------------------
        '機能      :配置　１段目 タイトル、２段目 システム名（左）・バージョン（右）、３段目 店舗・端末・担当者（右）
        '----------------------------------------------------------------------------
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim intRow As Integer
            Dim intX As Integer
            Dim intGap As Integer
            Dim intI As Integer
            '
            If mlblName(9) Is Nothing Then
                ' OnLayout can run before the constructor has created all the labels.
                Exit Sub
            End If
            ' Example: Height 90 gives rows 30 apart, so the title spans y 0 to 34, row two sits
            ' at y 36 and row three at y 66.
            intRow = Height \ 3
            mlblName(0).SetBounds(0, 0, Width, intRow + 4)
            mlblName(1).Location = New Point(8, intRow + 6)
            mlblName(2).Location = New Point(Width - mlblName(2).Width - 8, intRow + 6)
            '３段目は右寄せ（左下は画面側の処理区分の欄）。値（店舗・端末）の後ろは広く空ける
            intX = Width - 8
            ' Walking from 9 down to 3 places each label left of the one before it. A gap of 24
            ' goes after labels 4 and 6 and a gap of 4 elsewhere, so label 9 ends 12 pixels from
            ' the right edge.
            For intI = 9 To 3 Step -1
                If intI = 4 Or intI = 6 Then
                    intGap = 24
                Else
                    intGap = 4
                End If
                intX = intX - mlblName(intI).Width - intGap
                mlblName(intI).Location = New Point(intX, intRow * 2 + 6)
            Next
        End Sub

    End Class

End Namespace
