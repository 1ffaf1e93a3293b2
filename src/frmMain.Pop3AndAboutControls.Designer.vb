Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents lblEmailAddress As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblAboutHeadline As System.Windows.Forms.Label
    Friend WithEvents afcbUseBCC As SyvoVan.AlignableFixedComboBox
    Friend WithEvents tabPOP3 As System.Windows.Forms.TabControl
    Friend WithEvents tabPgPOP3Join As System.Windows.Forms.TabPage
    Friend WithEvents txtPOP3JoinSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3JoinSubject As System.Windows.Forms.Label
    Friend WithEvents tabPgPOP3Leave As System.Windows.Forms.TabPage
    Friend WithEvents txtPOP3LeaveSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3LeaveSubject As System.Windows.Forms.Label
    Friend WithEvents lblPOP3LeaveServer As System.Windows.Forms.Label
    Friend WithEvents txtPOP3LeaveServer As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3LeavePort As System.Windows.Forms.Label
    Friend WithEvents txtPOP3LeavePort As System.Windows.Forms.TextBox
    Friend WithEvents txtPOP3LeaveAccount As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3LeaveAccount As System.Windows.Forms.Label
    Friend WithEvents txtPOP3LeavePassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3LeavePassword As System.Windows.Forms.Label
    Friend WithEvents cmdCopyFromJoin As System.Windows.Forms.Button
    Friend WithEvents cmdCopyFromLeave As System.Windows.Forms.Button
    Friend WithEvents cmdPOP3Receive As System.Windows.Forms.Button
    Friend WithEvents lblProgressBar As System.Windows.Forms.Label
    Friend WithEvents cmdSMTPTestConnection As System.Windows.Forms.Button
    Friend WithEvents cmdPOP3JoinTestConnection As System.Windows.Forms.Button

End Class
