Imports System.ComponentModel
''' <summary>
''' Loops through the Framework's culture information.
''' </summary>
Public NotInheritable Class LanguageData
    ' Declare ArrayExists variable
    Private Shared ArrayExists As Boolean
    ' Declare module-level variable for storing the data for Countries and Languages
    Private Shared CLD() As CountryLanguageData
    ''' <summary>
    ''' Resets the array state and reads the licensing data.
    ''' </summary>
    Shared Sub New()
        ArrayExists = False
        ' Read licensing data
        License.ReadLicenseInformation(False)
    End Sub
    ''' <summary>
    ''' Fills the <see cref="CountryLanguageData"/>() array with country and language data information
    ''' </summary>
    Private Shared Sub FillArray()
        ' Declare method variables
        Dim JALTAZO_CultureInfo As Globalization.CultureInfo, TextString, NativeString As String, ParenthesisPos, Q, nCultureCount As Integer
        Dim CountryName, NativeCName As String
        Dim CountryCode As String
        Dim DashPos As Integer
        ' This array will hold only the specific cultures.
        Dim SpecificCulture As Globalization.CultureInfo()
        Q = 0
        CountryCode = "" : TextString = "" : NativeString = "" : CountryName = "" : NativeCName = ""
        ' Get count of specific cultures -- these are all the cultures that have a language and a country info associated to them
        nCultureCount = Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.SpecificCultures).Length
        ReDim CLD(nCultureCount - 1)
        For Q = 0 To nCultureCount - 1
            CLD(Q) = New CountryLanguageData
        Next Q
        Q = 0
        SpecificCulture = Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.SpecificCultures)
        ' Walk through the entire collection, enumerating the specific cultures installed on the system
        For Each SpecificCountry As Globalization.CultureInfo In SpecificCulture
            JALTAZO_CultureInfo = SpecificCountry
            TextString = JALTAZO_CultureInfo.EnglishName
            NativeString = JALTAZO_CultureInfo.NativeName
            CountryName = "" : NativeCName = ""
            ParenthesisPos = InStr(TextString, " (")
            If ParenthesisPos > 0 Then
                ' There is a parenthesis -- split language and country names
                CountryName = Mid(TextString, ParenthesisPos + 2, TextString.Length - ParenthesisPos - 2)
                TextString = Left(TextString, ParenthesisPos - 1)
            End If
            ParenthesisPos = InStr(NativeString, " (")
            If ParenthesisPos > 0 Then
                ' There is a parenthesis -- split language and country names
                NativeCName = Mid(NativeString, ParenthesisPos + 2, NativeString.Length - ParenthesisPos - 2)
                NativeString = Left(NativeString, ParenthesisPos - 1)
            End If
            CLD(Q).EnglishLanguageName = TextString
            CLD(Q).NativeLanguageName = NativeString
            CLD(Q).EnglishCountryName = CountryName
            CLD(Q).NativeCountryName = NativeCName
            ' Populate language information into the array
            CLD(Q).LanguageCultureID = JALTAZO_CultureInfo.LCID
            CLD(Q).LanguageCode = JALTAZO_CultureInfo.TwoLetterISOLanguageName.ToUpperInvariant
            If JALTAZO_CultureInfo.TwoLetterISOLanguageName.ToUpperInvariant = NativeLibraryLoader.DecodeBase64Text("WgBIAA==") Then
                CLD(Q).LanguageCode = JALTAZO_CultureInfo.Name.ToUpperInvariant
                If CLD(Q).LanguageCode <> NativeLibraryLoader.DecodeBase64Text("") Then
                    CLD(Q).LanguageCode = NativeLibraryLoader.DecodeBase64Text("WgBIAC0AVABXAA==")
                End If
            End If
            CLD(Q).Culture = JALTAZO_CultureInfo.Name.ToUpper
            ' Get country's ISO code (2 letters)
            CountryCode = JALTAZO_CultureInfo.Name
            DashPos = InStr(CountryCode, "-")
            If DashPos > 0 Then
                CountryCode = Right(CountryCode, CountryCode.Length - DashPos)
                If CountryCode.Length > 2 Then
                    CountryCode = Left(CountryCode, 2)
                End If
                CLD(Q).CountryISOcode = CountryCode
            Else
                ' There is no '-' in the string
                CLD(Q).CountryISOcode = ""
            End If

            Q += 1
        Next SpecificCountry
        ArrayExists = Q > 0
    End Sub
    ''' <summary>
    ''' Gets the Country and Language data for the current user.
    ''' </summary>
    ''' <param name="UserCountryLanguageData">A <see cref="CountryLanguageData"/> structure in which the subroutine will deposit the information.</param>
    ''' <returns>True if data was found, False if not</returns>
    <Description("Gets the Country and Language data for the current user.")> _
    Public Shared Function GetCurrentUserLanguageData( _
                  ByRef UserCountryLanguageData As CountryLanguageData) As Boolean
        ' Read and translate current user LCID.
        Return GetCountryLanguageData(Globalization.CultureInfo.CurrentCulture.LCID.ToString, FindMethod.ByLanguageCultureID, UserCountryLanguageData)
    End Function
    ''' <summary>
    ''' Searches the <see cref="CountryLanguageData"/>() array for a specific item and returns the first match.
    ''' </summary>
    ''' <param name="SearchData">Language Code or Native Country Name to search for.</param>
    ''' <param name="ThisMethod">The searching method to find entries according to this method.</param>
    ''' <param name="UserData">A <see cref="CountryLanguageData"/> structure in which the subroutine will deposit the information.</param>
    ''' <returns>True if data was found, False if not</returns>
    <Description("Finds entries according to the specified method.")> _
    Public Shared Function GetCountryLanguageData(ByVal SearchData As String, _
                                                  ByVal ThisMethod As FindMethod, _
                                                  ByRef UserData As CountryLanguageData) As Boolean
        Dim TheseData() As CountryLanguageData
        Dim OperationStatus As Boolean
        TheseData = New CountryLanguageData() {}
        OperationStatus = intGetCountryLanguageData(SearchData, ThisMethod, TheseData)
        If OperationStatus Then
            UserData = TheseData(0)
        End If
        Return OperationStatus
    End Function
    ''' <summary>
    ''' Searches the <see cref="CountryLanguageData"/>() array for a specific item and returns all matches.
    ''' </summary>
    ''' <param name="LanguageCode">Language code</param>
    ''' <param name="UserData">A <see cref="CountryLanguageData"/>() array in which the subroutine will deposit the information.</param>
    ''' <returns>True if data was found, False if not</returns>
    <Description("Finds entries by language code.")> _
    Public Shared Function GetCountryLanguageData(ByVal LanguageCode As String, _
                                                  ByRef UserData() As CountryLanguageData) As Boolean
        Return intGetCountryLanguageData(LanguageCode, FindMethod.ByLanguageCode, UserData)
    End Function
    ''' <summary>
    ''' Searches the <see cref="CountryLanguageData"/>() array for a specific item and returns all matches.
    ''' </summary>
    ''' <param name="SearchData">Language Code or Native Country Name to search for.</param>
    ''' <param name="ThisMethod">The searching method to find entries according to this method.</param>
    ''' <param name="TheseData">A <see cref="CountryLanguageData"/>() array in which the subroutine will deposit the information.</param>
    ''' <returns>True if data was found, False if not</returns>
    <Description("Finds entries according to the specified method.")> _
    Private Shared Function intGetCountryLanguageData( _
                  ByVal SearchData As Object, _
                  ByVal ThisMethod As FindMethod, _
                  ByRef TheseData() As CountryLanguageData) _
                  As Boolean

        Dim DataFound, OtherFindMethod As Boolean
        Dim OutCount, ZCount As Integer
        Dim ZetArray() As CountryLanguageData
        Dim SearchString As String

        If Not ArrayExists Then
            FillArray()
        End If
        OtherFindMethod = ThisMethod <> FindMethod.ByLanguageCode
        OutCount = -1
        SearchString = SearchData.ToString
        ReDim ZetArray(-1)
        Select Case ThisMethod
            Case FindMethod.ByEnglishCountryName, _
                 FindMethod.ByNativeCountryName, _
                 FindMethod.ByCountryISOcode, _
                 FindMethod.ByLanguageCode
                SearchString = UCase(SearchData.ToString)
        End Select
        For ZCount = 0 To UBound(CLD)
            Select Case ThisMethod
                Case FindMethod.ByEnglishCountryName : DataFound = UCase(CLD(ZCount).EnglishCountryName) = SearchString
                Case FindMethod.ByNativeCountryName : DataFound = UCase(CLD(ZCount).NativeCountryName) = SearchString
                Case FindMethod.ByCountryISOcode : DataFound = UCase(CLD(ZCount).CountryISOcode) = SearchString
                Case FindMethod.ByLanguageCode : DataFound = UCase(CLD(ZCount).LanguageCode) = SearchString
                Case FindMethod.ByLanguageCultureID : DataFound = (CLD(ZCount).LanguageCultureID = CInt(SearchData))
            End Select
            If DataFound Then
                OutCount += 1
                ReDim Preserve ZetArray(OutCount)
                ZetArray(OutCount) = CLD(ZCount)
                ' Only the language code search returns all matches
                If OtherFindMethod Then Exit For
                DataFound = False
            End If
        Next ZCount
        TheseData = ZetArray
        Return OutCount > -1
    End Function

    ''' <summary>
    ''' Holds the country and language information of one culture.
    ''' </summary>
    Public Structure CountryLanguageData
        Public EnglishCountryName As String
        Public NativeCountryName As String
        Public EnglishLanguageName As String
        Public NativeLanguageName As String
        <VBFixedString(2)> _
        Public CountryISOcode As String
        Public LanguageCultureID As Integer
        <VBFixedString(2)> _
        Public LanguageCode As String
        Public Culture As String
        ''' <summary>
        ''' Returns the LanguageCultureID as Hex.
        ''' </summary>
        <Description("Returns the LanguageCultureID as Hex.")> _
        Public Function LanguageCultureHexCode() As String
            Return NativeLibraryLoader.DecodeBase64Text("JgBIAA==") & Format(Hex(LanguageCultureID), NativeLibraryLoader.DecodeBase64Text("MAAwADAAMAA="))
        End Function
    End Structure

    ''' <summary>
    ''' The searching methods for finding entries.
    ''' </summary>
    Public Enum FindMethod As Byte
        ByEnglishCountryName = 0
        ByNativeCountryName = 1
        ByCountryISOcode = 2
        ByLanguageCode = 3
        ByLanguageCultureID = 4
    End Enum
End Class
