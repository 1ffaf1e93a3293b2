' Builds the Language submenu of the main form. It pairs each installed language with the label
' strings from the MenuLanguages table and sorts the items through a hidden ListBox. It then adds
' one menu item per installed language, which calls mnuFileLanguages_Click when clicked, and sets
' a few other menu captions through Translation. RegistryRelated, MenuLanguages,
' InstalledLanguages and Translation must all be set before LoadMenuStrings runs.
Imports SyvoVan.SharedRoutines
Imports SyvoVan.Trans

Partial Public Class frmMain

#Region "Translation related features"
    Dim Translation As Trans
#End Region

#Region "Internal class variables"

    ''' <summary>
    ''' Label table: each entry holds the MenuString naming NativeLanguage, written in
    ''' DisplayLanguage.
    ''' </summary>
    Dim MenuLanguages() As MenuLanguageDef
    ''' <summary>
    ''' Supplies CurrentLanguage, which selects the labels and the checked item.
    ''' </summary>
    Dim RegistryRelated As RegistryRelatedRoutines
    Private Sub LoadMenuStrings()
        ' ==================================================================================================
        ' This routine is responsible for loading the language strings for the language selection menu item,
        ' both using the internal table or checking for installed language files.
        '
        ' Returns:
        '   (N/A)
        '
        ' Assumptions:
        '   -- (N/A)
        '
        ' Global variables accessed:
        '   *All
        ' ==================================================================================================

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim NumOfItems As Integer
        Dim uLanguage As MenuLanguageDef
        Dim sLabeltext As String
        Dim LanguageMenuItem As ToolStripMenuItem
        Dim MenuDisplay As ListBox
        Dim TotalLanguages As Integer
        Dim CurrentMenuLanguage As MenuLanguageDef
        Dim MenuLanguageDefList() As MenuLanguageDef

        ' The ListBox never joins the form; its Sorted setting orders the items by their shown
        ' text.
        MenuDisplay = New ListBox
        MenuDisplay.Sorted = True

        ' *** Preparation, preparing the list of available menu items

        TotalLanguages = UBound(InstalledLanguages)
        ' Holds one entry per installed language, each stamped with the current language as its
        ' DisplayLanguage.
        ReDim MenuLanguageDefList(TotalLanguages)

        For i = 0 To TotalLanguages
            MenuLanguageDefList(i) = New MenuLanguageDef
            With MenuLanguageDefList(i)
                .DisplayLanguage = RegistryRelated.CurrentLanguage
                .NativeLanguage = InstalledLanguages(i)
            End With
        Next

        ' Displaying, listing all available language menu strings and also
        ' matching the language for each menu item

        NumOfItems = UBound(MenuLanguages)

        For i = 0 To NumOfItems
            For j = 0 To TotalLanguages
                ' An entry counts only when it is written in the current language and names
                ' installed language j.
                If MenuLanguages(i).DisplayLanguage.Equals(RegistryRelated.CurrentLanguage) AndAlso MenuLanguages(i).NativeLanguage.Equals(MenuLanguageDefList(j).NativeLanguage) Then
                    sLabeltext = MenuLanguages(i).MenuString

                    ' For any language other than the current one, the label also gets that
                    ' language's name in itself. Example: the current language is A and B is
                    ' installed. Entry (A, B, "x") gives "x", and entry (B, B, "y") then makes it
                    ' "x", a decoded text and "y".
                    If Not MenuLanguageDefList(j).NativeLanguage.Equals(RegistryRelated.CurrentLanguage) Then
                        For k = 0 To NumOfItems
                            CurrentMenuLanguage = MenuLanguages(k)
                            If CurrentMenuLanguage.DisplayLanguage.Equals(MenuLanguages(i).NativeLanguage) AndAlso CurrentMenuLanguage.NativeLanguage.Equals(CurrentMenuLanguage.DisplayLanguage) Then
                                sLabeltext &= NativeLibraryLoader.DecodeBase64Text("IAAtACAA") & CurrentMenuLanguage.MenuString
                                Exit For
                            End If
                        Next
                    End If

                    MenuLanguageDefList(j).MenuString = sLabeltext
                    ' The same object is added, so the ListBox sorts by the finished label.
                    MenuDisplay.Items.Add(MenuLanguageDefList(j))
                End If
            Next
        Next

        For i = 0 To MenuDisplay.Items.Count - 1
            uLanguage = CType(MenuDisplay.Items(i), MenuLanguageDef)
            ' The item name joins a decoded prefix to the culture code, with decoded text taken
            ' out of the code.
            LanguageMenuItem = New ToolStripMenuItem(uLanguage.MenuString, Nothing, AddressOf mnuFileLanguages_Click, NativeLibraryLoader.DecodeBase64Text("bQBuAHUARgBJAGwAZQBMAGEAbgBnAHUAYQBnAGUAcwBfAA==") & Replace(LanguageDefinition2CultureLanguage(uLanguage.NativeLanguage, False), NativeLibraryLoader.DecodeBase64Text("LQA="), ""))
            LanguageMenuItem.Tag = uLanguage.NativeLanguage
            ' Only the current language is checked, because every DisplayLanguage was set to it.
            LanguageMenuItem.Checked = uLanguage.DisplayLanguage.Equals(uLanguage.NativeLanguage)
            mnuFileLanguage.DropDownItems.Add(LanguageMenuItem)
        Next

        MenuDisplay.Dispose()

        mnuCreateTextFromHtml.Text = Translation.GetTranslation(NativeLibraryLoader.DecodeBase64Text("TQBOAFUAQwBSAEUAQQBUAEUAVABFAFgAVABGAFIATwBNAEgAVABNAEwA"), New String() {})
        mnuTextEdit.Text = Replace(Replace(Translation.GetTranslation(NativeLibraryLoader.DecodeBase64Text("TQBOAFUARQBEAEkAVAA="), New String() {}), NativeLibraryLoader.DecodeBase64Text("KAAmAEUAKQA="), ""), NativeLibraryLoader.DecodeBase64Text("JgA="), "")
        ' The Edit menu copies the cleaned text-edit caption.
        mnuEdit.Text = mnuTextEdit.Text
    End Sub
#End Region


End Class
