Imports System.Reflection
Imports Microsoft.Win32
Imports SyvoVan

' Reaches the form's private parts as its own code does, and starts it as My.Application does.
Module Helpers

    Public Const ProgramKey As String = "Software\SyvoVan"

    Public Function Run(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return Target.GetType.GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).Invoke(Target, Args)
    End Function

    Public Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Target)
    End Function

    ' The main form as My.Application creates it, loaded; Fresh forgets all stored settings first
    Public Function StartForm(Optional ByVal Fresh As Boolean = True) As frmMain
        If Fresh Then Registry.CurrentUser.DeleteSubKeyTree(ProgramKey, False)
        SyvoVan.My.MyProject.Forms.frmMain = Nothing
        Dim Form As frmMain = SyvoVan.My.MyProject.Forms.frmMain
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Public Function TempFile(ByVal Name As String, ByVal Text As String) As String
        Dim FileName As String = Path.Combine(Path.GetTempPath, "syvovan-" & Guid.NewGuid.ToString("N") & "-" & Name)
        File.WriteAllText(FileName, Text)
        Return FileName
    End Function

End Module
