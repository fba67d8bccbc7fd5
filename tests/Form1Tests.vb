Imports WindowsApplication1

''' <summary>
''' Drives Form1 through its menus as a user would and checks the title, menu texts, banner and
''' browser visibility that result. A menu click that opens a modal dialog does not return until
''' that dialog closes. So each test calls AnswerDialog before the click, and its timer's tick then
''' answers the dialog from inside the dialog's message loop. The Open test nests a second
''' AnswerDialog inside the first answer to catch the message that can follow a chosen file.
''' </summary>
Public Class Form1Tests

    ''' <summary>Calls answer with the first dialog that opens over the main form, from a timer started before the click.</summary>
    Private Shared Function AnswerDialog(answer As Action(Of Form)) As Timer
        ' Polls every 200 ms until some form other than Form1 is open.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' ToList copies OpenForms before the search, so the lookup works on a fixed list.
                Dim dialog = Application.OpenForms.Cast(Of Form)().ToList().FirstOrDefault(Function(f) TypeOf f IsNot Form1)
                If dialog IsNot Nothing Then
                    ' Stops first, so a later tick cannot answer a second time while answer runs
                    ' or opens another dialog.
                    timer.Stop()
                    answer(dialog)
                End If
            End Sub
        timer.Start()
        ' Returned so a caller can stop the timer when no dialog ever opened.
        Return timer
    End Function

    Private Shared Function MenuItem(form As Form1, menu As String, item As String) As ToolStripMenuItem
        ' Single throws on zero or duplicate matches, so a renamed or repeated menu text fails the
        ' test here.
        Dim top = form.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().Single(Function(i) i.Text = menu)
        Return top.DropDownItems.Cast(Of ToolStripMenuItem)().Single(Function(i) i.Text = item)
    End Function

    <Fact>
    Public Sub StartShowsTitleMenusAndBanner()
        Using form As New Form1()
            form.Show()
            Assert.Equal("Epub-Ebook Reader", form.Text)
            Dim menus = form.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)()
            Assert.Equal({"File", "About"}, menus.Select(Function(m) m.Text))
            Assert.Equal({"Open", "Exit"}, menus(0).DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            Assert.Equal({"Home", "Author"}, menus(1).DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            Assert.True(form.Controls("PictureBox1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AuthorShowsDenizKaya()
        Using form As New Form1()
            form.Show()
            Dim texts As New List(Of Object)
            AnswerDialog(
                Sub(box)
                    ' Takes every non-public instance field value, so the assert finds the text
                    ' whichever field holds it.
                    texts.AddRange(box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Select(Function(f) f.GetValue(box)))
                    CType(box.AcceptButton, Button).PerformClick()
                End Sub)
            MenuItem(form, "About", "Author").PerformClick()
            Assert.Contains("Deniz Kaya", texts)
        End Using
    End Sub

    ''' <summary>
    ''' A readable book hides both controls, while cancelling or picking a non-book file leaves them
    ''' shown.
    ''' </summary>
    <Theory>
    <InlineData("book.epub", False)>
    <InlineData(Nothing, True)>
    <InlineData("WindowsApplication1.exe", True)>
    Public Sub OpenHidesBannerAndStripOnlyWhenABookIsRead(file As String, bannerShown As Boolean)
        Using form As New Form1()
            form.Show()
            Dim message As Form = Nothing
            Dim messageTimer As Timer = Nothing
            AnswerDialog(
                Sub(dialog)
                    If file Is Nothing Then
                        CType(dialog.CancelButton, Button).PerformClick()
                        Return
                    End If
                    ' Only the editable DropDown combo box takes a typed file path.
                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = IO.Path.GetFullPath(file)
                    CType(dialog.AcceptButton, Button).PerformClick()
                    ' Started after the accept, so it answers the message raised while the file is
                    ' read.
                    messageTimer = AnswerDialog(
                        Sub(box)
                            message = box
                            CType(box.AcceptButton, Button).PerformClick()
                        End Sub)
                End Sub)
            MenuItem(form, "File", "Open").PerformClick()
            ' When no message came, this stops the second timer so it cannot answer a later
            ' dialog.
            messageTimer?.Stop()
            Assert.Equal(bannerShown, form.Controls("PictureBox1").Visible)
            Assert.Equal(bannerShown, form.Controls("WebBrowser2").Visible)
            ' A message is expected only when a file was chosen but could not be shown, e.g. the
            ' .exe case.
            Assert.Equal(file IsNot Nothing AndAlso bannerShown, message IsNot Nothing)
        End Using
    End Sub
End Class
