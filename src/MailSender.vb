' Sends one mail message over SMTP and reports completion through the Finish event. The
' constructor records the message, server settings and the creating thread's synchronization
' context. Work waits, sends the mail, keeps any failure in Error, and posts OnFinish to that
' captured context so Finish is raised there rather than on the thread running Work.
Imports System.Threading
Imports System.Net.Mail
Imports System.Net

Friend Class MailSender
    Public Event Finish(ByVal sender As MailSender)

    Private Shared SenderCount As Integer
    Private vID As Integer
    Private sc As SynchronizationContext
    Private veMail As MailMessage
    Private iServername As String
    Private iPort As Integer
    Private iUsername As String
    Private iPassword As String
    Private vError As Exception
    Sub New(ByVal Mail As MailMessage, ByVal ServerName As String, ByVal Port As Integer, ByVal Username As String, ByVal Password As String)
        SenderCount += 1
        ' Each sender takes the next value of the shared counter as its ID, so the first one
        ' created is 1.
        vID = SenderCount
        veMail = Mail
        iServername = ServerName
        iPort = Port
        iUsername = Username
        iPassword = Password
        ' Without a current context a plain SynchronizationContext is used, whose Post runs the
        ' callback on a thread pool thread.
        sc = If(SynchronizationContext.Current, New SynchronizationContext)
    End Sub
    ReadOnly Property ID As String
        Get
            Return vID.ToString
        End Get
    End Property
    ReadOnly Property Email As MailMessage
        Get
            Return veMail
        End Get
    End Property
    ''' <summary>
    '''     The error that stopped this mail, Nothing once it is sent
    ''' </summary>
    ReadOnly Property [Error] As Exception
        Get
            Return vError
        End Get
    End Property
    Sub Work()
        Dim smClient As SmtpClient

        Thread.Sleep(2000)
        smClient = New SmtpClient(iServername, iPort)
        smClient.Credentials = New NetworkCredential(iUsername, iPassword)
        smClient.DeliveryMethod = SmtpDeliveryMethod.Network
        ' an account's name and password only go over an encrypted (STARTTLS) connection
        smClient.EnableSsl = iUsername <> ""
        ' A send failure is stored instead of thrown, so Finish is still raised and listeners
        ' check Error to learn the outcome.
        Try
            smClient.Send(veMail)
        Catch ex As Exception
            vError = ex
        End Try
        sc.Post(AddressOf OnFinish, Nothing)
    End Sub
    Private Sub OnFinish(ByVal state As Object)
        RaiseEvent Finish(Me)
    End Sub

End Class
