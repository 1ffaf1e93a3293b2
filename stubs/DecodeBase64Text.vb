' Stand-in: the program's string decoder is not part of its sources. By the project's rule this
' replacement decodes nothing and returns its argument unchanged.
Friend NotInheritable Class NativeLibraryLoader
    Public Shared Function DecodeBase64Text(ByVal Text As String) As String
        Return Text
    End Function
End Class

Friend NotInheritable Class Strings2
    Public Shared Function DecodeBase64Text(ByVal Text As String) As String
        Return NativeLibraryLoader.DecodeBase64Text(Text)
    End Function
End Class
