Imports SyvoVan

Public Class ReceiveTests

    ''' <summary>
    ''' POP3_DIR holds one mail folder per account.
    ''' </summary>
    Private Shared ReadOnly MailDir As String = Environment.GetEnvironmentVariable("POP3_DIR")

    ' Delivers a mail into a mailbox of the test run's POP3 server (dovecot, tests/run)
    Private Shared Sub Deliver(ByVal Box As String, ByVal From As String)
        ' Each mail gets a unique file name, and its subject is the mailbox name.
        File.WriteAllText(Path.Combine(MailDir, Box, "new", Guid.NewGuid.ToString("N")), "From: " & From & vbCrLf & "Subject: " & Box & vbCrLf & vbCrLf & "Please." & vbCrLf)
    End Sub

    Private Shared Function MailCount(ByVal Box As String) As Integer
        ' Mails the server has already seen sit in cur. That folder may not exist yet, so it
        ' counts as zero then.
        Return Directory.GetFiles(Path.Combine(MailDir, Box, "new")).Length + If(Directory.Exists(Path.Combine(MailDir, Box, "cur")), Directory.GetFiles(Path.Combine(MailDir, Box, "cur")).Length, 0)
    End Function

    Private Shared Function POP3Form() As frmMain
        Dim Form As frmMain = StartForm()
        Form.txtPop3JoinServer.Text = "127.0.0.1"
        Form.txtPop3JoinPort.Text = Environment.GetEnvironmentVariable("POP3_PORT")
        Form.txtPop3JoinAccount.Text = "join"
        Form.txtPop3JoinPassword.Text = "joinpw"
        ' The join tab's server settings are copied to the leave tab through the private click
        ' handler. After that only the account and password differ.
        Run(Form, "cmdCopyFromJoin_Click", Nothing, EventArgs.Empty)
        Form.txtPop3LeaveAccount.Text = "leave"
        Form.txtPop3LeavePassword.Text = "leavepw"
        Return Form
    End Function

    <Fact>
    Public Sub JoinMailsAddAndLeaveMailsRemoveSubscribers()
        Dim Form As frmMain = POP3Form()
        Form.txtSubscriberList.Text = TempFile("list.txt", "")
        ' A run with a failed login comes first, so the next run shows that receiving works again
        ' afterwards.
        Form.txtPop3JoinPassword.Text = "wrong"
        Run(Form, "ReceiveEmails", False)
        Form.txtPop3JoinPassword.Text = "joinpw"
        File.WriteAllText(Form.txtSubscriberList.Text, "old@example.org")
        Deliver("join", "Ann <ann@example.org>")
        Deliver("join", "bob@example.org")
        ' This leave sender differs from the join one in display name and in the case of the
        ' address. Ann is still expected to be missing from the list, so matching ignores both.
        Deliver("leave", "Ann Other <ANN@example.org>")

        Run(Form, "ReceiveEmails", False)
        ' The existing line comes first and bob is added after it, because a join that is followed
        ' by a leave leaves no entry.
        Assert.Equal({"old@example.org", "bob@example.org"}, File.ReadAllLines(Form.txtSubscriberList.Text))
        ' Processed mails are removed from both mailboxes, and a manual run leaves the timer off.
        Assert.Equal(0, MailCount("join"))
        Assert.Equal(0, MailCount("leave"))
        Assert.False(Form.Timer1.Enabled)
        Form.Close()
    End Sub

    <Fact>
    Public Sub UnreadableSendersStayInTheirMailbox()
        Dim Form As frmMain = POP3Form()
        Form.txtSubscriberList.Text = TempFile("list.txt", "")
        Deliver("join", "not an address")

        Run(Form, "ReceiveEmails", False)
        Assert.Equal(0, File.ReadAllLines(Form.txtSubscriberList.Text).Length)
        Assert.Equal(1, MailCount("join"))
        ' The unreadable mail was moved to cur, so that folder is deleted to keep later tests
        ' starting with an empty box.
        Directory.Delete(Path.Combine(MailDir, "join", "cur"), True)
        Form.Close()
    End Sub

    <Fact>
    Public Sub POP3TestLogsInWithTheTabsSettings()
        Dim Form As frmMain = POP3Form()

        Assert.True(Form.cmdPop3LeaveTestConnection.Enabled)
        ' TestPOP3Connection takes server, port, account and password, and returns an empty string
        ' on success.
        Assert.Equal("", Run(Form, "TestPOP3Connection", Form.txtPop3LeaveServer.Text, Form.txtPop3LeavePort.Text, "leave", "leavepw"))
        Assert.NotEqual("", Run(Form, "TestPOP3Connection", Form.txtPop3LeaveServer.Text, Form.txtPop3LeavePort.Text, "leave", "wrong"))
        ' Copying back from the leave tab also overwrites the join account.
        Run(Form, "cmdCopyFromLeave_Click", Nothing, EventArgs.Empty)
        Assert.Equal("leave", Form.txtPop3JoinAccount.Text)
        Form.Close()
    End Sub

End Class
