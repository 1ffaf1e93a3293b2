''' <summary>
''' Holds two language definitions and a menu string, which ToString returns as the object's text.
''' </summary>
Public Class MenuLanguageDef
    Public DisplayLanguage As Trans.LanguageDefinitions

    Public NativeLanguage As Trans.LanguageDefinitions

    Public MenuString As String

    Public Overrides Function ToString() As String
        Return MenuString
    End Function
End Class
