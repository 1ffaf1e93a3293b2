<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the finalizer calls this, and other managed objects must not
            ' be touched then. components stays Nothing if no designer component needed a
            ' container, so both checks guard the call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the form's window handle and base resources are released
            ' even when disposing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses of this class bind to these controls, and assigning a new
    ''' object to a field moves those handlers to it. Friend makes the controls reachable from
    ''' anywhere in the assembly.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuHelpHelptopics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

#Region "Local variables"
    ''' <summary>
    ''' Fields declared without an As clause are Object and late bound, so this file compiles only
    ''' with Option Strict Off. Each starts as Nothing until it is assigned.
    ''' </summary>
    Dim HTMLFilter
    Dim TextFilter
    ''' <summary>
    ''' This starts as False until it is set.
    ''' </summary>
    Dim IsDemoVersion As Boolean
    Dim BeforeSMTPPortChange
    Dim BeforePOP3PortChange
    Dim POP3JoinSubject
    Dim POP3LeaveSubject
    ''' <summary>
    ''' The array is Nothing until assigned, so reading its Length or looping over it before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim InstalledLanguages() As Trans.LanguageDefinitions
    ''' <summary>
    ''' An enum field starts at the value zero until it is assigned, whether or not a member has
    ''' that value.
    ''' </summary>
    Dim CurrentAction As ActionConstants
    ''' <summary>
    ''' This starts as False until it is set.
    ''' </summary>
    Dim IgnoreLoadError As Boolean
#End Region

End Class
