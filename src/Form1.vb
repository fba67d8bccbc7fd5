' Lets the user pick an EPUB file, converts it to one HTML string, rewrites parts of that markup
' and shows it in WebBrowser1. At load, WebBrowser2 shows a home page. Opening a book hides
' WebBrowser2 and PictureBox1. Other menu items exit, open the same page in the default browser,
' or show an information box.
Imports eBdb.EpubReader

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser2.Navigate("http://www.ebook-home.example")
    End Sub

    Private Sub AçToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AçToolStripMenuItem.Click

        ofd.Filter = "Epub File |*.epub|Tümü (*.*)|*.*"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim html As String
            Try
                Dim book As New Epub(ofd.FileName)
                html = book.GetContentAsHtml()
            Catch ex As Exception
                ' Any failure to open or convert the file shows its message, and the Return leaves
                ' the current view and the control visibility unchanged.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Return
            End Try

            ' These controls are hidden only after a successful conversion.
            PictureBox1.Visible = False
            WebBrowser2.Visible = False

            ' The heading is emptied and a "Start" entry renamed only in the contents list, before
            ' the first document's anchor, so the book's own text stays as it is.
            html = Regex.Replace(html, "<h2>Table of Contents</h2>(?<!<a id=.*)", "<h2></h2>", RegexOptions.Singleline)
            ' This exact match relies on the line above having already emptied the heading, so the
            ' two steps must stay in this order.
            html = html.Replace("<h2></h2><ul><li><a href=""#titlepage_xhtml"">Start</a></li></ul><a id=""titlepage_xhtml""/>", "")
            html = Regex.Replace(html, ">Start</a>(?<!<a id=.*)", ">Epub Ebook-Reader</a>", RegexOptions.Singleline)
            ' Only cover markup with exactly this 181 by 279 viewBox is replaced; other covers
            ' pass through unchanged.
            html = html.Replace("<svg xmlns=""http://www.w3.org/2000/svg"" xmlns:xlink=""http://www.w3.org/1999/xlink"" version=""1.1"" width=""100%"" height=""100%"" viewBox=""0 0 181 279"" preserveAspectRatio=""none"">", "<p>&nbsp;</p>")
            html = html.Replace("<image width=""181"" height=""279"" xlink:href=""#cover_jpeg""/>", "")
            WebBrowser1.DocumentText = html

        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub KapatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KapatToolStripMenuItem.Click
        End
    End Sub

    Private Sub AnaSayfaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnaSayfaToolStripMenuItem.Click
        Process.Start("http://www.ebook-home.example")
    End Sub

    Private Sub TelifHakkıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TelifHakkıToolStripMenuItem.Click
        MsgBox("Deniz Kaya", MsgBoxStyle.Information)
    End Sub

    Private Sub HakkındaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HakkındaToolStripMenuItem.Click
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
    End Sub
End Class
