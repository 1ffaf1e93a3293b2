''' <summary>
''' A POP3 client (RFC 1939: USER/PASS, LIST, RETR, DELE, QUIT). The client itself, and each
''' message it lists or retrieves, is a POP3 object: a listed one carries its number, a
''' retrieved one also its Message.
''' </summary>
Public Class POP3

    ''' <summary>
    ''' The headers of a retrieved mail.
    ''' </summary>
    Public Class EMail
        Public From As String = ""
    End Class

    Public Number As Integer
    Public Message As EMail

    Private Client As TcpClient
    Private Reader As StreamReader
    Private Writer As StreamWriter

    Public Sub New()
    End Sub

    Private Sub New(ByVal MessageNumber As Integer)
        Number = MessageNumber
    End Sub

    ''' <summary>
    ''' Connects and logs in; a refused login raises the server's answer as the error.
    ''' </summary>
    Public Sub Connect(ByVal Server As String, ByVal User As String, ByVal Password As String, ByVal Port As Integer)
        Client = New TcpClient(Server, Port)
        Client.ReceiveTimeout = 30000
        Reader = New StreamReader(Client.GetStream, Text.Encoding.GetEncoding(28591))
        Writer = New StreamWriter(Client.GetStream, Text.Encoding.GetEncoding(28591))
        Writer.NewLine = vbCrLf
        Writer.AutoFlush = True
        Command(Nothing)
        Command("USER " & User)
        Command("PASS " & Password)
    End Sub

    ''' <summary>
    ''' Sends one command (none for the greeting) and returns the server's +OK line.
    ''' </summary>
    Private Function Command(ByVal Line As String) As String
        Dim Answer As String
        If Line IsNot Nothing Then Writer.WriteLine(Line)
        Answer = Reader.ReadLine
        If Answer Is Nothing OrElse Not Answer.StartsWith("+OK") Then
            Throw New IOException(If(Answer, "POP3: connection closed"))
        End If
        Return Answer
    End Function

    ''' <summary>
    ''' Reads the lines of a multi-line answer up to the closing ".".
    ''' </summary>
    Private Function ReadLines() As List(Of String)
        Dim Lines As New List(Of String)
        Dim Line As String = Reader.ReadLine
        Do Until Line Is Nothing OrElse Line = "."
            If Line.StartsWith("..") Then Line = Line.Substring(1)
            Lines.Add(Line)
            Line = Reader.ReadLine
        Loop
        Return Lines
    End Function

    Public ReadOnly Property List() As List(Of POP3)
        Get
            Dim Items As New List(Of POP3)
            Command("LIST")
            For Each Line As String In ReadLines()
                Items.Add(New POP3(CInt(Split(Line, " ")(0))))
            Next
            Return Items
        End Get
    End Property

    Public Function Retrieve(ByVal Item As POP3) As POP3
        Dim Header As String = ""
        Dim Retrieved As New POP3(Item.Number)
        Retrieved.Message = New EMail
        Command("RETR " & Item.Number)
        For Each Line As String In ReadLines()
            ' the headers end at the first empty line
            If Line = "" Then Exit For
            If Line.StartsWith(" ") OrElse Line.StartsWith(vbTab) Then
                ' a folded header line continues the one before
                Line = Header & " " & Line.Trim
            End If
            Header = Line
            If Line.StartsWith("From:", StringComparison.OrdinalIgnoreCase) Then Retrieved.Message.From = Line.Substring(5).Trim
        Next
        Return Retrieved
    End Function

    Public Sub Delete(ByVal Item As POP3)
        Command("DELE " & Item.Number)
    End Sub

    ''' <summary>
    ''' Ends the session; the server removes the deleted mails only now.
    ''' </summary>
    Public Sub Disconnect()
        Command("QUIT")
        Client.Close()
    End Sub

End Class
