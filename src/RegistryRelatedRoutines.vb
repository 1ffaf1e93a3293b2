''' <summary>
''' Keeps the program's settings in the registry: the main values (language, current profile)
''' under the program's key, and each profile's values under Profiles\name.
''' </summary>
Public Class RegistryRelatedRoutines

    ''' <summary>
    ''' Each member's ToString is used as the registry value name, so renaming a member leaves
    ''' values stored under the old name unread; the members' numeric values are never stored.
    ''' </summary>
    Public Enum RegistryKeyValues
        Language
        Profile
        HTMLFile
        TextFile
        EmailList
        From
        ReplyTo
        Subject
        SendEmailsBCC
        Attachments
        POP3JoinServer
        POP3JoinPort
        POP3JoinAccount
        POP3JoinPassword
        POP3JoinSubject
        POP3LeaveServer
        POP3LeavePort
        POP3LeaveAccount
        POP3LeavePassword
        POP3LeaveSubject
        SMTPServer
        SMTPPort
        SMTPUsername
        SMTPPassword
        POP3JoinBackColor
        POP3JoinForeColor
        POP3LeaveBackColor
        POP3LeaveForeColor
    End Enum

    ''' <summary>
    ''' This is the profile used when none is stored, and GetProfiles lists it even before its key
    ''' exists.
    ''' </summary>
    Public Const StandardProfile As String = "Standard"

    Public CurrentLanguage As Trans.LanguageDefinitions
    ''' <summary>
    ''' ProfileKeyName falls back to this name, so it selects the subkey that every ReadRegKeyValue
    ''' and WriteRegKeyValue call uses; changing it switches profile at once.
    ''' </summary>
    Public CurrentProfile As String

    ''' <summary>
    ''' Reads the stored language (else the user's, else DE) and the last profile.
    ''' </summary>
    Public Sub New()
        Dim UserData As LanguageData.CountryLanguageData
        Dim Culture As String

        Culture = ReadMainRegKeyValue(RegistryKeyValues.Language, "")
        If Culture = "" AndAlso LanguageData.GetCurrentUserLanguageData(UserData) Then
            Culture = UserData.LanguageCode
        End If
        CurrentLanguage = Trans.LanguageDefinitions.DE
        ' Every member is compared without regard to case, and a later match overwrites an earlier
        ' one, so DE remains only when no member's culture string equals Culture.
        For Each Language As Trans.LanguageDefinitions In [Enum].GetValues(GetType(Trans.LanguageDefinitions))
            If String.Equals(Trans.LanguageDefinition2CultureLanguage(Language, False), Culture, StringComparison.OrdinalIgnoreCase) Then
                CurrentLanguage = Language
            End If
        Next
        CurrentProfile = ReadMainRegKeyValue(RegistryKeyValues.Profile, StandardProfile)
    End Sub

    Private Shared ReadOnly Property MainKeyName() As String
        Get
            Return "Software\" & AboutAndLicense.GetProgramName()
        End Get
    End Property

    Private ReadOnly Property ProfileKeyName(Optional ByVal Name As String = Nothing) As String
        Get
            Return MainKeyName & "\Profiles\" & If(Name, CurrentProfile)
        End Get
    End Property

    ' Reads one value, DefaultValue where it is not there
    Private Shared Function GetValue(ByVal KeyName As String, ByVal Name As String, ByVal DefaultValue As Object) As Object
        ' CreateSubKey opens the key or creates it, so even a read leaves an empty key behind
        ' where none was.
        Using RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            Return RegKey.GetValue(Name, DefaultValue)
        End Using
    End Function

    Public Function ReadMainRegKeyValue(ByVal Key As RegistryKeyValues, ByVal DefaultValue As String) As String
        ' CStr turns a QWord value into its decimal digits, so this also reads values written by
        ' the Long overload.
        Return CStr(GetValue(MainKeyName, Key.ToString, DefaultValue))
    End Function

    ' Writes one value and saves it at once
    Private Shared Sub SetValue(ByVal KeyName As String, ByVal Name As String, ByVal Value As Object, ByVal Kind As RegistryValueKind)
        Using RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            RegKey.SetValue(Name, Value, Kind)
            ' Flush writes the value out before the key is closed and the call returns.
            RegKey.Flush()
        End Using
    End Sub

    Public Sub WriteMainRegKeyValue(ByVal Key As RegistryKeyValues, ByVal Value As String)
        SetValue(MainKeyName, Key.ToString, Value, RegistryValueKind.String)
    End Sub

    Public Function ReadRegKeyValue(ByVal Key As RegistryKeyValues, ByVal DefaultValue As String) As String
        Return CStr(GetValue(ProfileKeyName, Key.ToString, DefaultValue))
    End Function

    Public Function ReadRegKeyValue(ByVal Key As RegistryKeyValues, ByVal DefaultValue As Long) As Long
        ' CLng throws InvalidCastException when the stored value is a string that is not a number.
        Return CLng(GetValue(ProfileKeyName, Key.ToString, DefaultValue))
    End Function

    Public Sub WriteRegKeyValue(ByVal Key As RegistryKeyValues, ByVal Value As String)
        SetValue(ProfileKeyName, Key.ToString, Value, RegistryValueKind.String)
    End Sub

    Public Sub WriteRegKeyValue(ByVal Key As RegistryKeyValues, ByVal Value As Long)
        SetValue(ProfileKeyName, Key.ToString, Value, RegistryValueKind.QWord)
    End Sub

    ''' <summary>
    ''' Stores Value encrypted for the current user (DPAPI), as Base64.
    ''' </summary>
    Public Sub WriteEncryptedRegKeyValue(ByVal Key As RegistryKeyValues, ByVal Value As String)
        ' DataProtectionScope.CurrentUser ties the bytes to the Windows user, so only that user
        ' can unprotect them; Base64 lets them be stored as a string value.
        WriteRegKeyValue(Key, Convert.ToBase64String(ProtectedData.Protect(Text.Encoding.UTF8.GetBytes(Value), Nothing, DataProtectionScope.CurrentUser)))
    End Sub

    Public Function ReadEncryptedRegKeyValue(ByVal Key As RegistryKeyValues) As String
        Dim Value As String = ReadRegKeyValue(Key, "")
        ' A missing value yields an empty string without calling Unprotect.
        If Value = "" Then Return ""
        Return Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(Value), Nothing, DataProtectionScope.CurrentUser))
    End Function

    Public Sub WriteRegColor(ByVal Key As RegistryKeyValues, ByVal Value As Color)
        ' ToArgb returns a signed Int32, so colours with an alpha of 128 or more are stored as
        ' negative numbers: opaque white, 0xFFFFFFFF, is stored as -1.
        WriteRegKeyValue(Key, CLng(Value.ToArgb))
    End Sub

    Public Function ReadRegColor(ByVal Key As RegistryKeyValues, ByVal DefaultValue As Color) As Color
        ' CInt narrows the stored Long back to Int32, so -1 comes back as opaque white.
        Return Color.FromArgb(CInt(ReadRegKeyValue(Key, CLng(DefaultValue.ToArgb))))
    End Function

    ''' <summary>
    ''' The names of the stored profiles, the standard profile always among them.
    ''' </summary>
    Public Function GetProfiles() As String()
        ' Creates the Profiles key if it is missing; the standard profile is put first only when
        ' it has no key of its own.
        Dim Names As New List(Of String)(Registry.CurrentUser.CreateSubKey(MainKeyName & "\Profiles").GetSubKeyNames)
        If Not ProfileExists(Names, StandardProfile) Then Names.Insert(0, StandardProfile)
        Return Names.ToArray
    End Function

    ' Registry key names ignore case (and Mono keeps them in lower case)
    Private Shared Function ProfileExists(ByVal Names As IEnumerable(Of String), ByVal Name As String) As Boolean
        Return Names.Contains(Name, StringComparer.OrdinalIgnoreCase)
    End Function

    Public Function ProfileExists(ByVal Name As String) As Boolean
        ' GetProfiles always contains StandardProfile, so this returns True for it even before it
        ' has been written.
        Return ProfileExists(GetProfiles, Name)
    End Function

    Public Sub DeleteProfile(ByVal Name As String)
        ' The False argument means a missing profile key raises no error; a Name of Nothing
        ' deletes the current profile's key.
        Registry.CurrentUser.DeleteSubKeyTree(ProfileKeyName(Name), False)
    End Sub

    ''' <summary>
    ''' Moves the values of profile OldName to NewName.
    ''' </summary>
    Public Sub RenameProfile(ByVal OldName As String, ByVal NewName As String)
        ' CreateSubKey creates OldName's key if it is absent; that key then has no values and is
        ' deleted below.
        Using OldKey As RegistryKey = Registry.CurrentUser.CreateSubKey(ProfileKeyName(OldName))
            For Each ValueName As String In OldKey.GetValueNames
                ' Each value keeps its kind, so QWord colours stay QWord; subkeys are not copied,
                ' and CurrentProfile is left unchanged.
                SetValue(ProfileKeyName(NewName), ValueName, OldKey.GetValue(ValueName), OldKey.GetValueKind(ValueName))
            Next
        End Using
        DeleteProfile(OldName)
    End Sub

End Class
