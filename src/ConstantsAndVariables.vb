' Finds the compiled help file in a CHM folder beside the executable, and holds the mail program's
' default port and BCC constants. HelpFile tries the file named for the current language, then the
' English one, then any CHM file in that folder. It returns an empty string if the folder is
' absent, nothing matches, or any step throws.
Imports System.IO
Public Class ConstantsAndVariables

    Public Const DefaultBCC = 0
    Public Const DefaultSMTPPort = 25
    Public Const DefaultPOP3Port = 110

    Public Shared Function HelpFile(ByRef RegistryRelated As RegistryRelatedRoutines) As String
        Dim bEnglish As Boolean
        Dim sRetVal As String, sFolder As String
        Dim aryFileInfo As FileInfo()

        sRetVal = ""
        sFolder = FileIO.FileSystem.CombinePath(New FileInfo(Application.ExecutablePath).Directory.FullName, "CHM")
        bEnglish = False

        Try
            If FileIO.FileSystem.DirectoryExists(sFolder) Then
                ' The %LANG% marker becomes the text of the current language value, giving each
                ' language its own file name.
                sRetVal = FileIO.FileSystem.CombinePath(sFolder, Replace("JALTAZOMailler_%LANG%.CHM", "%LANG%", RegistryRelated.CurrentLanguage.ToString))
                bEnglish = FileIO.FileSystem.FileExists(sRetVal)
                If Not bEnglish And Not (RegistryRelated.CurrentLanguage = Trans.LanguageDefinitions.EN) Then
                    sRetVal = FileIO.FileSystem.CombinePath(sFolder, Replace("JALTAZOMailler_%LANG%.CHM", "%LANG%", Trans.LanguageDefinitions.EN.ToString))
                    bEnglish = FileIO.FileSystem.FileExists(FileIO.FileSystem.CombinePath(sFolder, sRetVal))
                End If
                ' Also reached when the current language is English and its file is missing,
                ' because the English retry is skipped then.
                If Not bEnglish Then
                    aryFileInfo = New DirectoryInfo(sFolder).GetFiles("*.CHM", SearchOption.TopDirectoryOnly)
                    If UBound(aryFileInfo, 1) > -1 Then
                        sRetVal = aryFileInfo(0).FullName
                    Else
                        sRetVal = ""
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        Return sRetVal
    End Function

End Class
