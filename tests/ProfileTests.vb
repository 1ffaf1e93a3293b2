Imports Microsoft.Win32
Imports SyvoVan

Public Class ProfileTests

    <Fact>
    Public Sub ProfilesAreSavedLoadedRenamedAndDeleted()
        Dim Form As frmMain = StartForm()
        ' The form's private RegistryRelated object is used to list the stored profiles.
        Dim Registry As RegistryRelatedRoutines = CType(Field(Form, "RegistryRelated"), RegistryRelatedRoutines)

        Form.txtSender.Text = "a@example.org"
        Form.txtPop3JoinSubject.Text = "join A"
        Form.txtSmtpPassword.Text = "secret A"
        ' SaveProfileAs stores the current fields, the password included, as a named profile.
        Run(Form, "SaveProfileAs", "A")
        Form.txtSender.Text = "b@example.org"
        Form.txtPop3JoinSubject.Text = "join B"
        Run(Form, "SaveProfileAs", "B")

        Run(Form, "LoadProfile", "A")
        Assert.Equal("a@example.org", Form.txtSender.Text)
        Assert.Equal("join A", Form.txtPop3JoinSubject.Text)
        Assert.Equal("secret A", Form.txtSmtpPassword.Text)
        ' The stored SMTPPassword value differs from the typed text, yet loading restores the
        ' original text.
        Assert.NotEqual("secret A", Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ProgramKey & "\Profiles\A").GetValue("SMTPPassword"))

        ' RenameProfile renames the loaded profile, A, so C replaces A. Names are upper-cased
        ' because their case may differ, and STANDARD is expected to exist as well.
        Run(Form, "RenameProfile", "C")
        Assert.Equal({"B", "C", "STANDARD"}, Registry.GetProfiles.Select(Function(Name) Name.ToUpper).OrderBy(Function(Name) Name))
        Form.txtSender.Text = "edited@example.org"
        ' Update reloads the current profile's stored values, which discards the unsaved edit.
        Form.mnuProfilesUpdate.PerformClick()
        Assert.Equal("a@example.org", Form.txtSender.Text)
        Form.Close()

        ' The last loaded profile, now C, comes back after a restart.
        Form = StartForm(False)
        Assert.Equal("a@example.org", Form.txtSender.Text)
        ' Deleting removes the current profile and empties its fields.
        Run(Form, "DeleteProfile")
        Assert.DoesNotContain("C", Registry.GetProfiles)
        Assert.Equal("", Form.txtSender.Text)
        Form.Close()
    End Sub

    <Fact>
    Public Sub JoinAndLeaveSettingsGoToTheirOwnKeys()
        Dim Form As frmMain = StartForm()

        Form.txtPop3JoinSubject.Text = "subscribe"
        Form.txtPop3LeaveSubject.Text = "unsubscribe"
        Form.txtPop3LeaveAccount.Text = "leave"
        Form.tabPgPop3Join.BackColor = Drawing.Color.Blue
        Form.tabPgPop3Leave.BackColor = Drawing.Color.Red
        ' Join and leave settings, tab colours included, are saved and then brought back by the
        ' update after being changed.
        Form.mnuProfilesSave.PerformClick()
        Form.txtPop3JoinSubject.Text = ""
        Form.tabPgPop3Join.BackColor = Drawing.Color.White
        Form.mnuProfilesUpdate.PerformClick()
        Assert.Equal("subscribe", Form.txtPop3JoinSubject.Text)
        Assert.Equal("unsubscribe", Form.txtPop3LeaveSubject.Text)
        ' Colours are compared through ToArgb, because Color equality also compares the name, and
        ' a restored colour may not carry it.
        Assert.Equal(Drawing.Color.Blue.ToArgb, Form.tabPgPop3Join.BackColor.ToArgb)
        Assert.Equal(Drawing.Color.Red.ToArgb, Form.tabPgPop3Leave.BackColor.ToArgb)
        Form.Close()
    End Sub

End Class
