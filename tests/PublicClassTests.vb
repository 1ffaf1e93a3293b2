Imports SyvoVan

Public Class PublicClassTests

    <Fact>
    Public Sub QuotedPrintableEncodesAndDecodes()
        ' The equals sign becomes =3D and the tab becomes =09, while the CRLF is kept. The encoded
        ' text ends with a CRLF.
        Assert.Equal("a=3Db=09c" & vbCrLf & "d" & vbCrLf, QuotedPrintable.Encode(("a=b" & vbTab & "c" & vbCrLf & "d").ToCharArray))
        Assert.Equal("a=b" & vbTab & "c", QuotedPrintable.Decode("a=3Db=09c"))
        ' The CRLF that Encode appends survives decoding.
        Assert.Equal("x=y" & vbCrLf, QuotedPrintable.Decode(("x" & QuotedPrintable.Encode("=y".ToCharArray)).ToCharArray))
        ' An equals sign at the end of a line is a soft break. It is removed together with the
        ' CRLF, which joins the two lines.
        Assert.Equal("soft break=4" & vbCrLf, QuotedPrintable.Decode(("soft =" & vbCrLf & "break=4").ToCharArray))
        ' The file starts with 100 characters. The expected contents show that the overloads
        ' taking a path replace the whole file.
        Dim Target As String = TempFile("qp.txt", New String("x"c, 100))
        QuotedPrintable.Encode("a=b".ToCharArray, Target)
        Assert.Equal("a=3Db" & vbCrLf, File.ReadAllText(Target))
        QuotedPrintable.Decode("a=3Db".ToCharArray, Target)
        Assert.Equal("a=b" & vbCrLf, File.ReadAllText(Target))
    End Sub

    <Fact>
    Public Sub LanguageDataFindsCulturesByEachMethod()
        Dim German As LanguageData.CountryLanguageData
        Dim AllGerman() As LanguageData.CountryLanguageData = Nothing

        ' The result comes back through the ByRef argument; 1031 is looked up as a culture ID.
        Assert.True(LanguageData.GetCountryLanguageData("1031", LanguageData.FindMethod.ByLanguageCultureID, German))
        Assert.Equal("DE-DE", German.Culture)
        Assert.Equal("DE", German.LanguageCode)
        Assert.Equal("DE", German.CountryISOcode)
        Assert.True(LanguageData.GetCountryLanguageData("germany", LanguageData.FindMethod.ByEnglishCountryName, German))
        Assert.Equal("German", German.EnglishLanguageName)
        ' The overload without a find method fills an array with every entry for the language
        ' code, given here in lower case.
        Assert.True(LanguageData.GetCountryLanguageData("de", AllGerman))
        Assert.Contains(AllGerman, Function(Data) Data.Culture = "DE-AT")
        Assert.True(AllGerman.Length > 1)
        ' An unknown code returns False.
        Assert.False(LanguageData.GetCountryLanguageData("XX", LanguageData.FindMethod.ByCountryISOcode, German))
    End Sub

    <Fact>
    Public Sub AboutShowsTheDemoStateAndExitCloses()
        Dim Form As frmMain = StartForm()

        Form.mnuHelpAbout.PerformClick()
        Assert.Same(Form.tabPgAbout, Form.tabMain.SelectedTab)
        Assert.Equal(New Trans(Trans.LanguageDefinitions.DE).GetTranslation(NativeLibraryLoader.DecodeBase64Text("RABFAE0ATwAtAE8AUgBEAEUAUgA=")), Form.lblLicense.Text)
        ' HelpFile is expected to give an empty string for a fresh start.
        Assert.Equal("", ConstantsAndVariables.HelpFile(CType(Field(Form, "RegistryRelated"), RegistryRelatedRoutines)))
        Form.mnuFileExit.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

End Class
