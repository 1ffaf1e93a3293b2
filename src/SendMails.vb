Imports System.Threading
Imports System.Net.Mail

Public Class SendMails
    ' number of threads to use
    Private ReadOnly NUMBER_OF_THREADS As Integer
    'Storage for the mails
    Private MailQueue As Queue(Of MailSender)
    'Number of threads being used at the moment
    Private ThreadsInUse As Integer
    'total number of mails being handled
    Private vTotalMails As Decimal
    'number of completed mails
    Private vCompletedMails As Decimal
    'messages of the mails that could not be sent
    Private vErrors As New List(Of String)
    Public Sub New(ByVal Threads As Integer)
        NUMBER_OF_THREADS = Threads
        MailQueue = New Queue(Of MailSender)
    End Sub
    ''' <summary>
    '''     Adds an e-mail to the queue to be sent
    ''' </summary>
    Public Sub AddNewMail(ByVal Mail As MailMessage, ByVal ServerName As String, ByVal Port As Integer, ByVal Username As String, ByVal Password As String)
        ' the queue and the counts are shared with the finishing senders, one thread at a time
        SyncLock MailQueue
            vTotalMails += 1
            MailQueue.Enqueue(New MailSender(Mail, ServerName, Port, Username, Password))
            Call ManageQueue()
        End SyncLock
    End Sub
    ''' <summary>
    '''     Number of mails that have been sent
    ''' </summary>
    Public ReadOnly Property CompletedMails() As Decimal
        Get
            Return (vCompletedMails)
        End Get
    End Property
    ''' <summary>
    '''     Percent of mails that have been sent so far
    ''' </summary>
    Public ReadOnly Property CompletedMailsPercent() As Integer
        Get
            If vTotalMails = 0 Then Return (0)
            Return (Convert.ToInt32((vCompletedMails * 100) / vTotalMails))
        End Get
    End Property
    ''' <summary>
    '''     The errors of the mails that could not be sent
    ''' </summary>
    Public ReadOnly Property Errors() As List(Of String)
        Get
            Return vErrors
        End Get
    End Property
    ''' <summary>
    '''     Returns the total number of e-mails being handled so far
    ''' </summary>
    Public ReadOnly Property TotalMails() As Decimal
        Get
            Return (vTotalMails)
        End Get
    End Property
    ''' <summary>
    '''     Sends E-mails as threads become available
    ''' </summary>
    Private Sub ManageQueue()
        Dim Mailer As MailSender
        If ThreadsInUse >= NUMBER_OF_THREADS Or MailQueue.Count <= 0 Then Exit Sub
        ' keep track of the number of open threads
        ThreadsInUse += 1
        ' get the next item
        Mailer = MailQueue.Dequeue
        ' handle the finish event
        AddHandler Mailer.Finish, AddressOf ThreadFinished
        ' create a new thread and assign it the mail sender
        Dim t As New Thread(AddressOf Mailer.Work)
        ' start the thread
        t.Start()
    End Sub
    ''' <summary>
    '''     A sending thread has finished, update the completed count and change the number
    '''     of running threads
    ''' </summary>
    Private Sub ThreadFinished(ByVal sender As MailSender)
        SyncLock MailQueue
            vCompletedMails += 1
            If sender.Error IsNot Nothing Then vErrors.Add(sender.Error.Message)
            ThreadsInUse = ThreadsInUse - 1
            Call ManageQueue()
        End SyncLock
    End Sub
End Class
