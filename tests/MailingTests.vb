Imports SyvoVan

Public Class MailingTests

    ' The mails the SMTP server of the test run (aiosmtpd, tests/run) received
    Private Shared Function ReceivedMails() As String()
        ' Each file in the new subfolder of the directory named by SMTP_DIR is one received mail.
        Return Directory.GetFiles(Path.Combine(Environment.GetEnvironmentVariable("SMTP_DIR"), "new")).Select(Function(Name) File.ReadAllText(Name)).ToArray
    End Function

    Private Shared Function Header(ByVal Mail As String, ByVal Name As String) As String
        ' The mail is split on CRLF or LF and the first line starting with the name and ": " is
        ' taken, ignoring case. The part after those characters is returned, so Subject: News
        ' gives News. A missing header makes First throw.
        Return Mail.Split({vbCrLf, vbLf}, StringSplitOptions.None).First(Function(Line) Line.StartsWith(Name & ": ", StringComparison.OrdinalIgnoreCase)).Substring(Name.Length + 2)
    End Function

    ' Sends the mailing to the SMTP server, or with an account through the submission server
    Private Shared Function Mailing(ByVal BCC As String, Optional ByVal Subscribers As String = "Ann <ann@example.org>" & vbCrLf & "bob@example.org" & vbCrLf & vbCrLf & "cat@example.org" & vbCrLf, Optional ByVal Account As String = "") As String()
        Dim Form As frmMain = StartForm()
        ' Mails from earlier runs are deleted so the result holds only this mailing.
        For Each Name As String In Directory.GetFiles(Path.Combine(Environment.GetEnvironmentVariable("SMTP_DIR"), "new"))
            File.Delete(Name)
        Next
        Form.txtSmtpServer.Text = "127.0.0.1"
        Form.txtSmtpPort.Text = Environment.GetEnvironmentVariable("SMTP_PORT")
        If Account <> "" Then SubmissionAccount(Form, Account)
        Form.txtSender.Text = "Sender <sender@example.org>"
        Form.txtReplyTo.Text = "reply@example.org"
        Form.txtSubject.Text = "News"
        Form.txtHtmlBody.Text = TempFile("news.html", "<p>HTML news</p>")
        Form.txtTextBody.Text = TempFile("news.txt", "Text news")
        ' The default list holds a named address, a bare address, an empty line and a trailing
        ' line break. The tests expect three recipients, so empty lines must produce no mail.
        Form.txtSubscriberList.Text = TempFile("list.txt", Subscribers)
        Form.lvAttachments.Items.Add(TempFile("report.csv", "a;b"))
        ' The value is added as an item and then selected, because the box only selects items it
        ' holds. With 0 each subscriber gets a mail of their own; with 2 they are sent in batches
        ' of two.
        Form.afcbUseBcc.Items.Add(BCC)
        Form.afcbUseBcc.SelectedItem = BCC
        ' SendEmails is private and is called by reflection. The received mails are read as soon
        ' as it returns, so the sending has to be finished by then.
        Run(Form, "SendEmails", False)
        Form.Close()
        Return ReceivedMails()
    End Function

    Private Shared Sub SubmissionAccount(ByVal Form As frmMain, ByVal Account As String)
        Form.txtSmtpServer.Text = Environment.GetEnvironmentVariable("SUBMISSION_HOST")
        Form.txtSmtpPort.Text = Environment.GetEnvironmentVariable("SUBMISSION_PORT")
        Form.txtSmtpUserName.Text = Account
        ' The account name doubles as the login, and the password is the account name followed by
        ' pw.
        Form.txtSmtpPassword.Text = Account & "pw"
    End Sub

    <Fact>
    Public Sub MailingReachesEverySubscriberWithBothBodiesAndTheAttachment()
        Dim Mails As String() = Mailing("0")

        ' X-RcptTo holds the envelope recipients of each stored mail. The list is sorted so that
        ' sending order does not matter.
        Assert.Equal({"ann@example.org", "bob@example.org", "cat@example.org"}, Mails.Select(Function(Mail) Header(Mail, "X-RcptTo")).OrderBy(Function(Address) Address))
        For Each Mail As String In Mails
            Assert.Contains("sender@example.org", Header(Mail, "From"))
            Assert.Contains("reply@example.org", Header(Mail, "Reply-To"))
            Assert.Equal("News", Header(Mail, "Subject"))
            Assert.Contains("multipart/alternative", Mail)
            Assert.Contains("Text news", Mail)
            Assert.Contains("text/html", Mail)
            Assert.Contains("report.csv", Mail)
        Next
        ' The same mailing sent with a login to the submission server must also give three mails.
        Assert.Equal(3, Mailing("0", Account:="join").Length)
    End Sub

    <Fact>
    Public Sub BccBatchesHoldAsManySubscribersAsTheBccBoxSays()
        ' Three subscribers in batches of two give two mails.
        Dim Mails As String() = Mailing("2")

        Assert.Equal(2, Mails.Length)
        ' The sender is an envelope recipient of each batch mail, so it appears once per mail,
        ' twice in all.
        Assert.Equal({"ann@example.org", "bob@example.org", "cat@example.org", "sender@example.org", "sender@example.org"}, Mails.SelectMany(Function(Mail) Header(Mail, "X-RcptTo").Split(","c)).Select(Function(Address) Address.Trim).OrderBy(Function(Address) Address))
        Assert.All(Mails, Sub(Mail) Assert.Contains("sender@example.org", Header(Mail, "To")))
        ' No Bcc header may reach the delivered mail, so no subscriber sees the others.
        Assert.All(Mails, Sub(Mail) Assert.DoesNotContain(vbLf & "Bcc:", Mail))
    End Sub

    <Fact>
    Public Sub ClickOnTheProgressLabelCancelsTheSendingAfterAsking()
        Dim Clicker As New Timer With {.Interval = 300}
        AddHandler Clicker.Tick, Sub()
                                     Dim Form As frmMain = Application.OpenForms.OfType(Of frmMain).FirstOrDefault
                                     ' The progress bar is only visible while sending runs, so the
                                     ' click waits until mails are actually going out.
                                     If Form Is Nothing OrElse Not Form.ProgressBar1.Visible Then Exit Sub
                                     Clicker.Stop()
                                     WhenDialogShows(Sub(Question) Question.AcceptButton.PerformClick())
                                     ' The confirmation answer is queued before OnClick is raised
                                     ' by reflection, because the question is modal.
                                     Run(Form.lblProgressBar, "OnClick", EventArgs.Empty)
                                 End Sub
        Clicker.Start()

        ' With 300 readers, cancelling must stop the run after at least one mail and before all of
        ' them.
        Assert.InRange(Mailing("0", String.Join(vbCrLf, Enumerable.Range(1, 300).Select(Function(Number) "reader" & Number & "@example.org"))).Length, 1, 299)
    End Sub

    <Fact>
    Public Sub SmtpTestReportsTheServersAnswer()
        Dim Form As frmMain = StartForm()

        Form.txtSmtpServer.Text = "127.0.0.1"
        Form.txtSmtpPort.Text = Environment.GetEnvironmentVariable("SMTP_PORT")
        Assert.True(Form.cmdSmtpTestConnection.Enabled)
        ' TestSMTPConnection returns an empty string on success and a message otherwise. Nothing
        ' listens on port 1, so that test must report an error.
        Assert.Equal("", Run(Form, "TestSMTPConnection"))
        Form.txtSmtpPort.Text = "1"
        Assert.NotEqual("", Run(Form, "TestSMTPConnection"))
        SubmissionAccount(Form, "join")
        Assert.Equal("", Run(Form, "TestSMTPConnection"))
        Form.Close()
    End Sub

End Class
