''' <summary>
''' Routines shared by the forms: the menu art (blank placeholders where the art is missing),
''' the POP3 tab colours and the address and text helpers.
''' </summary>
Module SharedRoutines

    Public Function GetWorldImage() As Image
        Return GetResources.GetBitmap("world.png")
    End Function

    Public Function GetDoorOpenImage() As Image
        Return GetResources.GetBitmap("door_open.png")
    End Function

    Public Function GetPageGoImage() As Image
        Return GetResources.GetBitmap("page_go.png")
    End Function

    Public Function GetPageAddImage() As Image
        Return GetResources.GetBitmap("page_add.png")
    End Function

    Public Function GetPageSaveIcon() As Image
        Return GetResources.GetBitmap("page_save.png")
    End Function

    Public Function GetPageUndoIcon() As Image
        Return GetResources.GetBitmap("page_undo.png")
    End Function

    Public Function GetPageRefreshIcon() As Image
        Return GetResources.GetBitmap("page_refresh.png")
    End Function

    Public Function GetPageDeleteIcon() As Image
        Return GetResources.GetBitmap("page_delete.png")
    End Function

    Public Function GetHelpIcon() As Image
        Return GetResources.GetBitmap("help.png")
    End Function

    Public Function GetInformationIcon() As Image
        Return GetResources.GetBitmap("information.png")
    End Function

    Public Function GetLightGreenColor() As Color
        Return Color.LightGreen
    End Function

    Public Function GetLightSalmonColor() As Color
        Return Color.LightSalmon
    End Function

    Public Function GetControlTextColor() As Color
        Return SystemColors.ControlText
    End Function

    ''' <summary>
    ''' One line of the subscriber list: "Name &lt;address&gt;", or the address alone.
    ''' </summary>
    Public Function MailAddressToAddressString(ByVal DisplayName As String, ByVal Address As String) As String
        If Len(Trim(DisplayName)) = 0 Then Return Address
        Return DisplayName & " <" & Address & ">"
    End Function

    ''' <summary>
    ''' The plain text of an HTML page: scripts, styles and tags removed, line breaks kept,
    ''' entities turned into characters.
    ''' </summary>
    Public Function HTML2Text(ByVal HTML As String) As String
        Dim Result As String
        Result = Regex.Replace(HTML, "<(script|style|head)\b.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Result = Regex.Replace(Result, "<(br|/p|/div|/h\d|/li|/tr)\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
        Result = Regex.Replace(Result, "<[^>]*>", "")
        Return Net.WebUtility.HtmlDecode(Result)
    End Function

End Module
