Imports SyvoVan

''' <summary>
''' Each test reads its expected captions from a separate Trans table, so the form is checked
''' against the translation data itself.
''' </summary>
Public Class LanguageTests

    Private Shared Function LanguageItem(ByVal Form As frmMain, ByVal Language As Trans.LanguageDefinitions) As ToolStripMenuItem
        ' Single throws unless exactly one item carries the language in its Tag. Each language
        ' must therefore appear in the menu once.
        Return Form.mnuFileLanguage.DropDownItems.Cast(Of ToolStripMenuItem).Single(Function(Item) CType(Item.Tag, Trans.LanguageDefinitions) = Language)
    End Function

    <Fact>
    Public Sub ChosenLanguageTranslatesTheWindowAndIsKeptForTheNextStart()
        Dim Form As frmMain = StartForm()
        Dim Dutch As New Trans(Trans.LanguageDefinitions.NL)
        Dim Caption As String = Form.lblSender.Text

        LanguageItem(Form, Trans.LanguageDefinitions.NL).PerformClick()
        Assert.NotEqual(Caption, Form.lblSender.Text)
        ' The label's Tag holds its translation key, so the expected caption is the Dutch text for
        ' that key.
        Assert.Equal(Dutch.GetTranslation(CStr(Form.lblSender.Tag)), Form.lblSender.Text)
        ' Only the chosen language item is expected to be checked; the German one is checked as a
        ' sample of the others.
        Assert.True(LanguageItem(Form, Trans.LanguageDefinitions.NL).Checked)
        Assert.False(LanguageItem(Form, Trans.LanguageDefinitions.DE).Checked)
        Form.Close()

        ' Passing False keeps the registry, so the reopened form has to read the stored language
        ' back.
        Form = StartForm(False)
        Assert.Equal(Dutch.GetTranslation(CStr(Form.lblSender.Tag)), Form.lblSender.Text)
        Form.Close()
    End Sub

    <Fact>
    Public Sub LanguageWithoutTableShowsTheKeys()
        Dim Form As frmMain = StartForm()

        ' English is expected to have no table. GetTranslation then returns the key itself, so
        ' captions equal their Tag keys and menu items show their Name.
        LanguageItem(Form, Trans.LanguageDefinitions.EN).PerformClick()
        Assert.Equal(CStr(Form.lblSender.Tag), Form.lblSender.Text)
        Assert.Equal(Form.mnuFile.Name, Form.mnuFile.Text)
        Form.Close()
    End Sub

    ' The Load* methods that walk through states must add the same keys as the plain ones, each once
    <Fact>
    Public Sub EveryTableHoldsTheSameKeys()
        ' The German table is the reference. It is read from the private Translations field, and
        ' sorted key lists are compared so that insertion order does not matter.
        Dim German As Dictionary(Of String, String) = CType(Field(New Trans(Trans.LanguageDefinitions.DE), "Translations"), Dictionary(Of String, String))
        For Each Language As Trans.LanguageDefinitions In {Trans.LanguageDefinitions.ZH_TW, Trans.LanguageDefinitions.JP, Trans.LanguageDefinitions.IT, Trans.LanguageDefinitions.GR}
            Dim Table As Dictionary(Of String, String) = CType(Field(New Trans(Language), "Translations"), Dictionary(Of String, String))
            Assert.Equal(German.Keys.OrderBy(Function(Key) Key), Table.Keys.OrderBy(Function(Key) Key))
        Next
    End Sub

    <Fact>
    Public Sub TranslationReplacesItsPlaceholdersAndKeepsUnknownKeys()
        Dim Table As New Trans(Trans.LanguageDefinitions.DE)
        ' A custom entry is written straight into the private table, so placeholder replacement is
        ' tested apart from the real texts.
        CType(Field(Table, "Translations"), Dictionary(Of String, String))("K") = "'%FILENAME%' - %N%"

        ' The array alternates placeholder and value. The pairs (%FILENAME%, a.txt) and (%N%, 2)
        ' turn the entry into 'a.txt' - 2.
        Assert.Equal("'a.txt' - 2", Table.GetTranslation("K", New String() {"%FILENAME%", "a.txt", "%N%", "2"}))
        ' An unknown key comes back unchanged, even when the replacement array is empty.
        Assert.Equal("UNKNOWN", Table.GetTranslation("UNKNOWN", New String() {}))
        ' The Boolean argument asks for a region part. JP gives ja without it and ja-JP with it,
        ' while ZH_TW keeps its region even when False.
        Assert.Equal("zh-TW", Trans.LanguageDefinition2CultureLanguage(Trans.LanguageDefinitions.ZH_TW, False))
        Assert.Equal("ja", Trans.LanguageDefinition2CultureLanguage(Trans.LanguageDefinitions.JP, False))
        Assert.Equal("ja-JP", Trans.LanguageDefinition2CultureLanguage(Trans.LanguageDefinitions.JP, True))
    End Sub

End Class
