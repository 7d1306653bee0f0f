'*******************************************************************************
' 【代替部品】ActiveReports のビューア（ActiveReports.Viewer）の代わり
'   Run() で描いた帳票のページを上から順に並べて表示し、スクロールで見る。
'*******************************************************************************
Imports System.Windows.Forms

Namespace ActiveReports.Viewer

    ' 帳票のページを表示するコントロール
    Public Class Viewer
        Inherits UserControl

        Public Sub New()
            AutoScroll = True
            BackColor = Color.Gray
        End Sub

        '----------------------------------------------------------------------------
        '機能      :表示する帳票（Run() の済んだもの）のページを並べる
        '----------------------------------------------------------------------------
        Public WriteOnly Property Report() As ActiveReport
            Set(ByVal value As ActiveReport)
                Dim intTop As Integer = 10
                Dim objPage As ReportPage
                Dim pic As PictureBox
                '
                Controls.Clear()
                For Each objPage In value.Pages
                    pic = New PictureBox()
                    pic.Image = objPage.Image
                    pic.SetBounds(10, intTop, objPage.Image.Width, objPage.Image.Height)
                    Controls.Add(pic)
                    intTop = intTop + objPage.Image.Height + 10
                Next
            End Set
        End Property

    End Class

End Namespace
