<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization,
            ' and is skipped when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuHelpHelptopics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

#Region "Local variables"
    ''' <summary>
    ''' These fields have no type, so they are Object and any member access on them is late bound.
    ''' </summary>
    Dim HTMLFilter
    Dim TextFilter
    Dim IsDemoVersion As Boolean
    Dim BeforeSMTPPortChange
    Dim BeforePOP3PortChange
    Dim POP3JoinSubject
    Dim POP3LeaveSubject
    ''' <summary>
    ''' With no size given, this array is Nothing until it is assigned.
    ''' </summary>
    Dim InstalledLanguages() As Trans.LanguageDefinitions
    Dim CurrentAction As ActionConstants
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Dim IgnoreLoadError As Boolean
#End Region

End Class
