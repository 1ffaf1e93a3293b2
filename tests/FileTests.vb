Imports SyvoVan

''' <summary>
''' Each test starts the main form with stored settings wiped and answers its modal dialogs from a
''' timer. The answer for a dialog must therefore be queued before the click that opens it.
''' </summary>
Public Class FileTests

    <Fact>
    Public Sub ChosenFilesReachTheirBoxesAndTheAttachmentList()
        Dim Form As frmMain = StartForm()
        Dim Body As String = TempFile("choice.html", "<p>News</p>")
        Dim Attachment As String = TempFile("choice.pdf", "%PDF")

        ' The answer is queued first because PerformClick does not return while the modal file
        ' dialog is open. The timer types the path into the dialog's editable combo box and
        ' accepts it.
        ChooseInFileDialog(Body)
        Form.cmdHtmlBody.PerformClick()
        ChooseInFileDialog(Attachment)
        Form.cmdAttachments.PerformClick()

        Assert.Equal(Body, Form.txtHtmlBody.Text)
        ' The list is expected to hold exactly one item, whose text is the chosen path.
        Assert.Equal({Attachment}, Form.lvAttachments.Items.Cast(Of ListViewItem).Select(Function(Item) Item.Text))
        Form.Close()
    End Sub

    <Fact>
    Public Sub TextBodyIsMadeFromTheHtmlBodyAndKeptUnlessOverwriteIsAllowed()
        Dim Form As frmMain = StartForm()
        Dim TextFile As String = TempFile("body.txt", "old")
        Dim Question As String = ""

        ' The HTML has title and style text inside head, an escaped ampersand, a br between two
        ' words and escaped angle brackets. The expected file content further down shows which of
        ' these survive the conversion.
        Form.txtHtmlBody.Text = TempFile("body.html", "<html><head><title>T</title><style>p {}</style></head>" & vbLf & "<body><p>Fish &amp; chips</p>one<br>two &lt;3&gt;</body></html>")
        ' After the save dialog, the form asks whether to overwrite the existing file. This first
        ' run cancels that question and records its caption.
        ChooseInFileDialog(TextFile, Sub(Dialog)
                                         Question = Dialog.Text
                                         Dialog.CancelButton.PerformClick()
                                     End Sub)
        Form.mnuCreateTextFromHtml.PerformClick()
        Assert.Equal(Form.Text, Question)
        ' Cancelling the overwrite question leaves the old file content and an empty text body
        ' box.
        Assert.Equal("old", File.ReadAllText(TextFile))
        Assert.Equal("", Form.txtTextBody.Text)

        ChooseInFileDialog(TextFile, Sub(Dialog) Dialog.AcceptButton.PerformClick())
        Form.mnuCreateTextFromHtml.PerformClick()
        ' The head content is dropped, the line feed between head and body is kept, the paragraph
        ' end and the br each become CRLF, and the entities are decoded.
        Assert.Equal(vbLf & "Fish & chips" & vbCrLf & "one" & vbCrLf & "two <3>", File.ReadAllText(TextFile))
        Assert.Equal(TextFile, Form.txtTextBody.Text)
        Form.Close()
    End Sub

    <Fact>
    Public Sub EditWithoutAChosenFileSaysSo()
        Dim Form As frmMain = StartForm()
        Dim Message As String = ""

        ' With no text body file chosen, the edit command shows a message titled like the form.
        ' The timer accepts it so the click can return.
        WhenDialogShows(Sub(Dialog)
                            Message = Dialog.Text
                            Dialog.AcceptButton.PerformClick()
                        End Sub)
        Form.mnuTextEdit.PerformClick()
        Assert.Equal(Form.Text, Message)
        Form.Close()
    End Sub

End Class
