Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches the command line for a slash followed by the option name, ignoring case, and
    ''' returns "" when it is absent. With HasValue the text after the name is returned: for a
    ''' command line "/lang fr" and ThisOption "lang", OptPos is 1, Right keeps 8-1-4 = 3
    ''' characters, " fr", and LTrim leaves "fr". Without HasValue the option name itself is
    ''' returned, so callers only need to test for a non-empty result.
    ''' </summary>
    Private Function GetOption(ByVal ThisOption As String, ByVal HasValue As Boolean) As String

        Dim Commandline As String
        Dim UpperCommandline As String
        Dim OptPos As Integer
        Dim UpperOption As String

        GetOption = ""
        Commandline = Trim(Command())
        UpperCommandline = UCase(Commandline)
        UpperOption = UCase(ThisOption)
        ' Both strings are upper-cased first, so the binary comparison acts as a case-insensitive
        ' match.
        OptPos = InStr(UpperCommandline, "/" & UpperOption, CompareMethod.Binary)

        If OptPos > 0 Then
            If HasValue Then
                ' Drops the characters before the slash, the slash itself and the option name,
                ' leaving everything that follows.
                Commandline = LTrim(Microsoft.VisualBasic.Right(Commandline, Len(Commandline) - OptPos - Len(ThisOption)))
                If Microsoft.VisualBasic.Left(Commandline, 1) = NativeLibraryLoader.DecodeBase64Text("IgA=") Then
                    ' A value that starts with the encoded delimiter and is at most two characters
                    ' long becomes empty.
                    If Len(Commandline) > 2 Then
                        Commandline = Microsoft.VisualBasic.Right(Commandline, Len(Commandline) - 1)
                        OptPos = InStr(Commandline, NativeLibraryLoader.DecodeBase64Text("IgA="), CompareMethod.Binary)
                        ' The value is cut at the next delimiter only when one is found after the
                        ' first character; otherwise the rest of the line after the opening
                        ' delimiter is returned.
                        If OptPos > 1 Then
                            Commandline = Microsoft.VisualBasic.Left(Commandline, OptPos - 1)
                        End If
                    Else
                        Commandline = ""
                    End If
                End If
                GetOption = Commandline
            Else
                GetOption = ThisOption
            End If
        End If

    End Function

    ''' <summary>
    ''' Each TranslateMe overload uses the control's Tag as the translation key and replaces its
    ''' Text with the result.
    ''' </summary>
    Private Sub TranslateMe(ByRef Ctl As System.Windows.Forms.Button)

        Ctl.Text = Translation.GetTranslation(CType(Ctl.Tag, String))

    End Sub

    ''' <summary>
    ''' TextToAdd is appended after translation, so a suffix such as a separator stays untranslated.
    ''' </summary>
    Private Sub TranslateMe(ByRef Ctl As System.Windows.Forms.Label, Optional ByVal TextToAdd As String = "")

        Ctl.Text = Translation.GetTranslation(CType(Ctl.Tag, String)) + TextToAdd

    End Sub

    Private Sub TranslateMe(ByRef Ctl As System.Windows.Forms.RadioButton)

        Ctl.Text = Translation.GetTranslation(CType(Ctl.Tag, String))

    End Sub

    Private Sub TranslateMe(ByRef Ctl As System.Windows.Forms.TextBox)

        Ctl.Text = Translation.GetTranslation(CType(Ctl.Tag, String))

    End Sub

    Private Sub TranslateMe(ByRef Ctl As System.Windows.Forms.TabPage)

        Ctl.Text = Translation.GetTranslation(CType(Ctl.Tag, String))

    End Sub

    Private Sub TranslateMe(ByRef Ctl As System.Windows.Forms.LinkLabel)

        Ctl.Text = Translation.GetTranslation(CType(Ctl.Tag, String))

    End Sub

    ''' <summary>
    ''' Menu items are keyed by their Name, not by their Tag as the other overloads are.
    ''' </summary>
    Private Sub TranslateMe(ByRef Ctl As ToolStripMenuItem)

        Ctl.Text = Translation.GetTranslation(Ctl.Name)

    End Sub

    ''' <summary>
    ''' Only Labels that are direct children of the tab page are recoloured; labels inside nested
    ''' containers keep their colour.
    ''' </summary>
    Private Sub SetJoinLeaveLabelForeColor(ByRef tbPg As TabPage, ByVal FClr As Color)

        Dim Ctl As Control
        For Each Ctl In tbPg.Controls
            If TypeOf Ctl Is Label Then
                CType(Ctl, Label).ForeColor = FClr
            End If
        Next

    End Sub

    'Procedure to write the current settings into the registry
    Private Sub WriteRegKeyValues()

        ' LValue is reused for all three ports; each one is parsed again from its own text box.
        Dim LValue As Long

        With RegistryRelated
            ' The language goes through the main-key writer, converted to its culture form.
            .WriteMainRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.Language, Trans.LanguageDefinition2CultureLanguage(.CurrentLanguage, False))
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.HTMLFile, txtHtmlBody.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.TextFile, txtTextBody.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.EmailList, txtSubscriberList.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.From, txtSender.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.ReplyTo, txtReplyTo.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.Subject, txtSubject.Text)
            ' Val yields 0 for text that does not start with a number, so a non-numeric caption is
            ' stored as 0.
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.SendEmailsBCC, CLng(Val(afcbUseBcc.Text)))
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinServer, txtPOP3JoinServer.Text)
            ' A port box holding non-numeric text, for example "abc", saves the default POP3 port
            ' instead of failing.
            If Long.TryParse(txtPOP3JoinPort.Text, LValue) = False Then
                LValue = ConstantsAndVariables.DefaultPOP3Port
            End If
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinPort, LValue)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinAccount, txtPOP3JoinAccount.Text)
            .WriteEncryptedRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinPassword, txtPOP3JoinPassword.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinSubject, txtPOP3JoinSubject.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3LeaveServer, txtPOP3LeaveServer.Text)
            If Long.TryParse(txtPOP3LeavePort.Text, LValue) = False Then
                LValue = ConstantsAndVariables.DefaultPOP3Port
            End If
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3LeavePort, LValue)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3LeaveAccount, txtPOP3LeaveAccount.Text)
            .WriteEncryptedRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3LeavePassword, txtPOP3LeavePassword.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.POP3LeaveSubject, txtPOP3LeaveSubject.Text)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.SMTPServer, txtSMTPServer.Text)
            If Long.TryParse(txtSMTPPort.Text, LValue) = False Then
                LValue = ConstantsAndVariables.DefaultSMTPPort
            End If
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.SMTPPort, LValue)
            .WriteRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.SMTPUsername, txtSMTPUsername.Text)
            .WriteEncryptedRegKeyValue(RegistryRelatedRoutines.RegistryKeyValues.SMTPPassword, txtSMTPPassword.Text)
            .WriteRegColor(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinBackColor, TabPgPOP3Join.BackColor)
            ' The foreground colour is read from the server label alone, since
            ' SetJoinLeaveLabelForeColor gives every label on the page the same colour.
            .WriteRegColor(RegistryRelatedRoutines.RegistryKeyValues.POP3JoinForeColor, lblPOP3JoinServer.ForeColor)
            .WriteRegColor(RegistryRelatedRoutines.RegistryKeyValues.POP3LeaveBackColor, TabPgPOP3Leave.BackColor)
            .WriteRegColor(RegistryRelatedRoutines.RegistryKeyValues.POP3LeaveForeColor, lblPOP3LeaveServer.ForeColor)
            ' Attachments are saved only outside the demo version.
            If IsDemoVersion = False Then
                WriteAttachments()
            End If
        End With

    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The panel fills the client area below its own top edge.
        Panel1.Size = New Size(Me.ClientSize.Width, Me.ClientSize.Height - Panel1.Top)

        ' For a client area of 800x600 with the browser at Left 20 and Top 30, the width is
        ' 800-20-10 = 770 and the height is 600-60 = 540, which leaves a bottom margin equal to
        ' the top offset.
        WebBrowser1.Width = Me.ClientSize.Width - WebBrowser1.Left - 10
        WebBrowser1.Height = Me.ClientSize.Height - 2 * WebBrowser1.Top

    End Sub

    Private Sub EnableDisableTimer()

        With Timer1
            ' Polling requires a non-demo build, a join server and port that are not blank after
            ' trimming, at least one complete account and password pair, and an interval above
            ' zero.
            If Me.IsDemoVersion = False AndAlso _
                Len(Trim(Me.txtPOP3JoinServer.Text)) > 0 AndAlso _
                Len(Trim(Me.txtPOP3JoinPort.Text)) > 0 AndAlso _
                ((Me.txtPOP3LeaveAccount.Text.Length > 0 AndAlso Me.txtPOP3LeavePassword.Text.Length > 0) OrElse _
                (Me.txtPOP3JoinAccount.Text.Length > 0 AndAlso Me.txtPOP3JoinPassword.Text.Length > 0)) AndAlso _
                Me.nudPOP3Interval.Value > 0 Then
                .Enabled = True
            Else
                .Enabled = False
            End If
        End With

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Timer-driven receives always report errors in message boxes.
        ReceiveEmails(True)

    End Sub

    ''' <summary>
    ''' Sending, the timer and the POP3 tab are locked while mail is fetched, and CurrentAction
    ''' marks the run so that POP3Join can notice a cancellation.
    ''' </summary>
    Private Sub ReceiveEmails(ByVal ShowMessage As Boolean)

        Dim ProgressBarMax As Integer

        Me.cmdSend.Enabled = False
        ' The maximum is saved because POP3Join replaces it with the message count.
        ProgressBarMax = Me.ProgressBar1.Maximum
        CurrentAction = ActionConstants.Receiving_Emails
        Me.Timer1.Enabled = False
        Me.TabPOP3.Enabled = False

        ' Each mailbox runs only when all four of its fields are filled; the join mailbox is
        ' always processed before the leave mailbox.
        If Me.txtPOP3JoinServer.Text.Length > 0 AndAlso Me.txtPOP3JoinPort.Text.Length > 0 AndAlso _
            Me.txtPOP3JoinAccount.Text.Length > 0 AndAlso Me.txtPOP3JoinPassword.Text.Length > 0 Then
            POP3Join(ShowMessage)
        End If

        If Me.txtPOP3LeaveServer.Text.Length > 0 AndAlso Me.txtPOP3LeavePort.Text.Length > 0 AndAlso _
            Me.txtPOP3LeaveAccount.Text.Length > 0 AndAlso Me.txtPOP3LeavePassword.Text.Length > 0 Then
            POP3Leave(ShowMessage)
        End If

        CurrentAction = ActionConstants.NoAction
        Me.ProgressBar1.Maximum = ProgressBarMax
        Me.cmdSend.Enabled = True
        Me.TabPOP3.Enabled = True
        ' The timer was switched off above, so it is switched back on only if the settings still
        ' qualify.
        EnableDisableTimer()

    End Sub

    ''' <summary>
    ''' Reads every message on the join server, appends the sender's address to the subscriber list
    ''' file and then deletes that message.
    ''' </summary>
    Private Sub POP3Join(ByVal ShowMessage As Boolean)

        Dim ErrorCount As Long
        Dim FileNumber As Integer
        Dim POP3Client As POP3
        Dim ListItem As POP3
        Dim Message As POP3
        Dim EMail As POP3.EMail
        Dim Address As System.Net.Mail.MailAddress

        Me.lblProgressBar.Text = Translation.GetTranslation(NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEoATwBJAE4A")) & _
            NativeLibraryLoader.DecodeBase64Text("IAA=") & _
            Translation.GetTranslation(NativeLibraryLoader.DecodeBase64Text("QwBMAEkAQwBLAC0AVABPAC0AQwBBAE4AQwBFAEwA"))
        Me.ProgressBar1.Value = 0

        ' The loop runs only while the caller has marked the run as receiving, so a cancellation
        ' made beforehand skips all work.
        If CurrentAction = ActionConstants.Receiving_Emails Then
            Try
                POP3Client = New POP3()
                ' The file number is taken before the Try body can fail, so the Finally block has
                ' a number to close.
                FileNumber = FreeFile()
                ' a last line without a line break gets one, so that each address is added on a line of its own
                If File.Exists(Me.txtSubscriberList.Text) AndAlso FileLen(Me.txtSubscriberList.Text) > 0 AndAlso Not File.ReadAllText(Me.txtSubscriberList.Text).EndsWith(vbLf) Then
                    File.AppendAllText(Me.txtSubscriberList.Text, vbCrLf)
                End If
                ' Append mode keeps existing subscribers, and LockWrite stops other writers while
                ' the file is open.
                FileOpen(FileNumber, Me.txtSubscriberList.Text, OpenMode.Append, OpenAccess.Write, OpenShare.LockWrite, -1)
                POP3Client.Connect(Me.txtPOP3JoinServer.Text, Me.txtPOP3JoinAccount.Text, Me.txtPOP3JoinPassword.Text, CInt(Me.txtPOP3JoinPort.Text))
                ' One progress step per listed message.
                Me.ProgressBar1.Maximum = POP3Client.List.Count
                For Each ListItem In POP3Client.List
                    Message = POP3Client.Retrieve(ListItem)
                    Me.ProgressBar1.Value += 1
                    EMail = Message.Message
                    Try
                        Address = New System.Net.Mail.MailAddress(EMail.From)
                        PrintLine(FileNumber, MailAddressToAddressString(Address.DisplayName, Address.Address))
                        ' Deleting only after the address has been written keeps any message whose
                        ' From field cannot be parsed on the server.
                        POP3Client.Delete(Message)
                    Catch AddressError As Exception
                        ' Address failures are only counted here and reported once after the loop.
                        ErrorCount += 1
                    End Try
                    ' DoEvents lets a UI action set CurrentAction to NoAction; the loop then
                    ' stops, leaving the remaining messages on the server, and Disconnect still
                    ' runs.
                    Application.DoEvents()
                    If CurrentAction = ActionConstants.NoAction Then
                        Exit For
                    End If
                Next
                POP3Client.Disconnect()
            Catch ex As Exception
                If ShowMessage Then
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, NativeLibraryLoader.DecodeBase64Text(""))
                End If
            Finally
                ' Closes the subscriber file on success, on cancellation and on error alike.
                FileClose(FileNumber)
            End Try

            If ErrorCount > 0 AndAlso ShowMessage Then
                MsgBox(Translation.GetTranslation(NativeLibraryLoader.DecodeBase64Text("RQBSAFIATwBSAC0AUgBFAEEARABJAE4ARwAtAEUATQBBAEkATAAtAEEARABEAFIARQBTAFMA")), MsgBoxStyle.Exclamation, Me.Text)
            End If
        End If

        ' Clears the progress display so that it is ready for the leave pass or for the next send.
        Me.lblProgressBar.Text = ""
        Me.ProgressBar1.Value = 0

    End Sub

End Class
