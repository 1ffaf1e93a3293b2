' Adds to the main form a private byte-backed enum with three states: no action, sending emails
' and receiving emails.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Variables "

    Private Enum ActionConstants As Byte
        NoAction = 0
        Sending_Emails = 1
        Receiving_Emails = 2
    End Enum

#End Region

End Class
