Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuProfilesUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPgEmailSettings As System.Windows.Forms.TabPage
    Friend WithEvents lblUseBCC2 As System.Windows.Forms.Label
    Friend WithEvents lblUseBCC As System.Windows.Forms.Label
    Friend WithEvents cmdAttachments As System.Windows.Forms.Button
    Friend WithEvents lvAttachments As System.Windows.Forms.ListView
    Friend WithEvents clmnFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblAttachments As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtReplyTo As System.Windows.Forms.TextBox
    Friend WithEvents lblReplyTo As System.Windows.Forms.Label
    Friend WithEvents txtSender As System.Windows.Forms.TextBox
    Friend WithEvents lblSender As System.Windows.Forms.Label
    Friend WithEvents cmdSubscriberList As System.Windows.Forms.Button
    Friend WithEvents txtSubscriberList As System.Windows.Forms.TextBox
    Friend WithEvents lblSubscriberList As System.Windows.Forms.Label
    Friend WithEvents cmdTextBody As System.Windows.Forms.Button
    Friend WithEvents txtTextBody As System.Windows.Forms.TextBox
    Friend WithEvents lblTextBody As System.Windows.Forms.Label
    Friend WithEvents cmdHtmlBody As System.Windows.Forms.Button
End Class
