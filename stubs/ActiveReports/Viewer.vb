'*******************************************************************************
' 【代替部品】ActiveReports のビューア（ActiveReports.Viewer）の代わり
'   Run() で描いた帳票のページを上から順に並べて表示し、スクロールで見る。
'*******************************************************************************
Imports System.Windows.Forms

Namespace ActiveReports.Viewer

    ''' <summary>帳票のページを表示するコントロール</summary>
    Public Class Viewer
        Inherits UserControl

        Private mobjReport As ActiveReport

        Public Sub New()
            AutoScroll = True
            BackColor = Color.Gray
        End Sub

        ''' <summary>表示する帳票（Run() の済んだもの）</summary>
        Public Property Report() As ActiveReport
            Get
                Return mobjReport
            End Get
            Set(ByVal value As ActiveReport)
                mobjReport = value
                Controls.Clear()
                Dim intTop As Integer = 10
                For Each objPage As ReportPage In value.Pages
                    Dim pic As New PictureBox()
                    pic.Image = objPage.Image
                    pic.SetBounds(10, intTop, objPage.Image.Width, objPage.Image.Height)
                    Controls.Add(pic)
                    intTop = intTop + objPage.Image.Height + 10
                Next
            End Set
        End Property

    End Class

End Namespace
