Public NotInheritable Class AboutAndLicense

    'Gets the product name if a title is defined, otherwise the assembly file name without extension.
    Public Shared Function GetProgramName() As String
        If my.Application.Info.Title.Length > 0 Then
            Return my.Application.Info.ProductName
        Else
            Return IO.Path.GetFileNameWithoutExtension(my.Application.Info.AssemblyName)
        End If
    End Function

    'Gets the Application title, or the assembly file name without extension if no title is defined.
    Public Shared Function GetProgramTitle() As String
        If my.Application.Info.Title.Length > 0 Then
            Return my.Application.Info.Title
        Else
            Return IO.Path.GetFileNameWithoutExtension(my.Application.Info.AssemblyName)
        End If
    End Function

    'Gets the current program version {Version.Build[.Version.Revision]}
    Public Shared Function GetVersion() As String
        Dim returnString As String
        Dim v As Version
        v = my.Application.Info.Version
        returnString = v.Build.ToString()
        If v.Revision > 0 Then
            returnString = returnString & "." & v.Revision.ToString()
        End If
        Return returnString
    End Function

    'Automatic: Gets program name and version {AppName Version}
    Public Shared Function GetProgramNameAndVersion() As String
        Return GetProgramName() & " " & GetVersion()
    End Function
End Class
