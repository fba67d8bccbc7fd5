' Stand-in for the eBdb.EpubReader library, which no package registry serves: the two members that Form1
' calls. The served package VersOne.Epub reads the .epub; this class joins the book into one HTML page.
Imports VersOne.Epub

Public Class Epub

    Private ReadOnly book As EpubBook

    Public Sub New(path As String)
        book = VersOne.Epub.EpubReader.ReadBook(path)
    End Sub

    ''' <summary>
    ''' The contents list, then each document of the reading order behind an anchor named after its file,
    ''' as one HTML page. Links and images that name a file of the book point at that file's anchor.
    ''' </summary>
    Public Function GetContentAsHtml() As String
        Dim html As New StringBuilder("<h2>Table of Contents</h2>")
        AppendList(html, book.Navigation)
        For Each document In book.ReadingOrder
            html.Append("<a id=""" & Anchor(document.Key) & """/>")
            Dim body = Regex.Match(document.Content, "<body[^>]*>(.*)</body>", RegexOptions.Singleline Or RegexOptions.IgnoreCase).Groups(1).Value
            html.Append(Regex.Replace(body, "(href|src)=""([^""#:]+)(#[^""]*)?""", Function(m) m.Groups(1).Value & "=""#" & Anchor(m.Groups(2).Value) & """"))
        Next
        Return html.ToString()
    End Function

    Private Shared Sub AppendList(html As StringBuilder, items As List(Of EpubNavigationItem))
        html.Append("<ul>")
        For Each item In items
            Dim target = If(item.Link Is Nothing, "", Anchor(item.Link.ContentFilePath))
            html.Append("<li><a href=""#" & target & """>" & Net.WebUtility.HtmlEncode(item.Title) & "</a>")
            If item.NestedItems.Count > 0 Then AppendList(html, item.NestedItems)
            html.Append("</li>")
        Next
        html.Append("</ul>")
    End Sub

    ''' <summary>The file name with "." made "_": titlepage.xhtml gives titlepage_xhtml.</summary>
    Private Shared Function Anchor(file As String) As String
        Return Path.GetFileName(file).Replace(".", "_")
    End Function
End Class
