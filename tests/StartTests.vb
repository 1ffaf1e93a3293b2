Imports SyvoVan

Public Class StartTests

    <Fact>
    Public Sub StartTranslatesTheWindowAndRunsAsDemo()
        Dim Form As frmMain = StartForm()
        Dim Table As New Trans(Trans.LanguageDefinitions.DE)

        ' A fresh start is expected in German. Controls are translated by their Tag key and menu
        ' items by their Name.
        Assert.Equal(Table.GetTranslation(CStr(Form.lblSender.Tag)), Form.lblSender.Text)
        Assert.Equal(Table.GetTranslation(CStr(Form.tabPgSmtpSettings.Tag)), Form.tabPgSmtpSettings.Text)
        Assert.Equal(Table.GetTranslation(Form.mnuFile.Name), Form.mnuFile.Text)
        Assert.True(CBool(Field(Form, "IsDemoVersion")))
        Assert.Equal(Table.GetTranslation(NativeLibraryLoader.DecodeBase64Text("RABFAE0ATwAtAE8AUgBEAEUAUgA=")), Form.lblLicense.Text)
        ' The language menu is expected to offer 13 entries.
        Assert.Equal(13, Form.mnuFileLanguage.DropDownItems.Count)
        Form.Close()
    End Sub

    <Fact>
    Public Sub ResizedWindowKeepsItsButtonsInside()
        Dim Form As frmMain = StartForm()

        Form.ClientSize = New Drawing.Size(900, 600)
        ' Pending layout messages are processed first, so the panel reaches the new bottom edge
        ' before it is checked.
        Application.DoEvents()
        Assert.Equal(Form.ClientSize.Height, Form.Panel1.Bottom)
        Form.Close()
    End Sub

End Class
