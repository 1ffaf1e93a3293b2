Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdPOP3LeaveTestConnection As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmsEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsHTML2Text As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateTextFromHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTextEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfilesLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfilesCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfilesSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfilesSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfilesRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfileSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuProfilesDelete As System.Windows.Forms.ToolStripMenuItem
End Class
