Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtHtmlBody As System.Windows.Forms.TextBox
    Friend WithEvents lblHtmlBody As System.Windows.Forms.Label
    Friend WithEvents TabPgSMTPSettings As System.Windows.Forms.TabPage
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblSMTPPassword As System.Windows.Forms.Label
    Friend WithEvents txtSMTPUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblSMTPUsername As System.Windows.Forms.Label
    Friend WithEvents txtSMTPPort As System.Windows.Forms.TextBox
    Friend WithEvents lblSMTPPort As System.Windows.Forms.Label
    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents lblSMTPServer As System.Windows.Forms.Label
    Friend WithEvents TabPgPOP3Settings As System.Windows.Forms.TabPage
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents nudPOP3Interval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInterval As System.Windows.Forms.Label
    Friend WithEvents txtPOP3JoinAccount As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3JoinAccount As System.Windows.Forms.Label
    Friend WithEvents txtPOP3JoinPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3JoinPassword As System.Windows.Forms.Label
    Friend WithEvents txtPOP3JoinPort As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3JoinPort As System.Windows.Forms.Label
    Friend WithEvents txtPOP3JoinServer As System.Windows.Forms.TextBox
    Friend WithEvents lblPOP3JoinServer As System.Windows.Forms.Label
    Friend WithEvents TabPgAbout As System.Windows.Forms.TabPage
    Friend WithEvents lblLicensed As System.Windows.Forms.Label
End Class
