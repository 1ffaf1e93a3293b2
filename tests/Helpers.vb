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

    ' Answers the next dialog (file choice or question) the form shows until it closes, then
    ' NextAnswer the dialog after it
    Public Sub WhenDialogShows(ByVal Answer As Action(Of Form), Optional ByVal NextAnswer As Action(Of Form) = Nothing)
        Dim Waiter As New Timer With {.Interval = 100}
        Dim Dialog As Form = Nothing
        Dim Closed As EventHandler = Nothing
        Closed = Sub()
                     If Dialog.Visible Then Exit Sub
                     Waiter.Stop()
                     RemoveHandler Dialog.VisibleChanged, Closed
                     If NextAnswer IsNot Nothing Then WhenDialogShows(NextAnswer)
                 End Sub
        AddHandler Waiter.Tick, Sub()
                                    If Dialog Is Nothing Then
                                        Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(Open) Open.Modal AndAlso Open.Visible)
                                        If Dialog Is Nothing Then Exit Sub
                                        AddHandler Dialog.VisibleChanged, Closed
                                    End If
                                    Answer(Dialog)
                                End Sub
        Waiter.Start()
    End Sub

    ' Types FileName into the next file dialog and accepts it; NextAnswer then takes the next dialog
    Public Sub ChooseInFileDialog(ByVal FileName As String, Optional ByVal NextAnswer As Action(Of Form) = Nothing)
        WhenDialogShows(Sub(Dialog)
                            Dialog.Controls.OfType(Of ComboBox).First(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                            Dialog.AcceptButton.PerformClick()
                        End Sub, NextAnswer)
    End Sub

End Module
