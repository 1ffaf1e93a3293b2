' Converts text to and from quoted-printable form, one line at a time. All overloads except
' Decode(String) feed one of four stream loops. Each loop reads lines with the system default
' encoding, or the encoding a byte order mark names. It passes each line through QPEncode or
' QPDecode, then either builds a string or writes to a newly created file. Char arrays are first
' turned into a MemoryStream and paths are opened read-only, and the overload closes both after
' the loop returns. The buffer size and the Progress event are shared, so they apply to every
' caller at once.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Text

Public Class QuotedPrintable

    ''' <summary>
    ''' Used as the buffer size of every StreamReader and StreamWriter the loops create.
    ''' </summary>
    Private Shared _Buffer_size As BufferSize = BufferSize.Large
    ''' <summary>
    ''' Raised once per line read, with Value as a percentage of the source stream and Total fixed
    ''' at 100.
    ''' </summary>
    Public Shared Event Progress(ByVal Value As Integer, ByVal Total As Integer, ByVal Operation As EventOperation)

    ''' <summary>
    ''' An instance property over a shared field, so setting it on any instance changes the buffer
    ''' size for all later calls.
    ''' </summary>
    Public Property FileBufferSize() As BufferSize
        Get
            Return _Buffer_size
        End Get
        Set(ByVal value As BufferSize)
            _Buffer_size = value
        End Set
    End Property

    Public Shared Function Encode(ByVal StreamToEncode As Stream) As String

        Dim StReader As StreamReader
        Dim Line As String
        Dim EncodedString As New StringBuilder

        ' The reader is never closed here, so the caller's stream stays open.
        StReader = New StreamReader(StreamToEncode, Text.Encoding.Default, True, _Buffer_size)

        Line = StReader.ReadLine

        Do Until Line Is Nothing

            ' ReadLine strips CR, LF or CRLF, so every line, including the last, comes out ending
            ' in CRLF.
            EncodedString.Append(QPEncode(Line.ToCharArray) & vbNewLine)

            Line = StReader.ReadLine

            ' Position belongs to the underlying stream, which the reader fills a buffer at a
            ' time, so the percentage moves in jumps. For example, 1000 of 4000 bytes read gives
            ' 25. The stream must support Length and Position. An empty stream never enters the
            ' loop, so Length is never zero here.
            RaiseEvent Progress(CInt(CDec(StreamToEncode.Position) * 100 / StreamToEncode.Length), 100, EventOperation.Encode)

        Loop

        Return EncodedString.ToString

    End Function

    Public Shared Function Encode(ByVal CharsToEncode As Char()) As String

        Dim Buffer As MemoryStream

        ' The chars become default-encoding bytes so the stream loop can read them back as text.
        Buffer = New MemoryStream(Text.Encoding.Default.GetBytes(CharsToEncode))

        Encode = Encode(Buffer)

        Buffer.Close()

    End Function

    ''' <summary>
    ''' The string is a path here, whereas Decode(String) decodes the string itself and DecodeFile
    ''' takes a path.
    ''' </summary>
    Public Shared Function Encode(ByVal FilenameToEncode As String) As String

        Dim FileToEncode As New FileStream(FilenameToEncode, FileMode.Open, FileAccess.Read)

        Encode = Encode(FileToEncode)

        FileToEncode.Close()

    End Function

    Public Shared Sub Encode(ByVal StreamToEncode As Stream, ByVal Filename As String)

        Dim StReader As StreamReader
        Dim StWriter As StreamWriter
        Dim Line As String
        Dim EncodedFile As FileStream

        StReader = New StreamReader(StreamToEncode, Text.Encoding.Default, True, _Buffer_size)
        ' FileMode.Create replaces any existing file at Filename.
        EncodedFile = New FileStream(Filename, FileMode.Create, FileAccess.Write)
        StWriter = New StreamWriter(EncodedFile, Text.Encoding.Default, _Buffer_size)

        Line = StReader.ReadLine

        Do Until Line Is Nothing

            StWriter.Write(QPEncode(Line.ToCharArray) & vbNewLine)

            Line = StReader.ReadLine

            RaiseEvent Progress(CInt(CDec(StreamToEncode.Position) * 100 / StreamToEncode.Length), 100, EventOperation.Encode)

        Loop

        ' Closing the writer flushes it and closes EncodedFile too; the source stream is left for
        ' the caller.
        StWriter.Close()
        EncodedFile.Close()

    End Sub

    Public Shared Sub Encode(ByVal CharsToEncode As Char(), ByVal Filename As String)

        Dim Buffer As MemoryStream

        Buffer = New MemoryStream(Text.Encoding.Default.GetBytes(CharsToEncode))

        Encode(Buffer, Filename)

        Buffer.Close()

    End Sub

    Public Shared Sub Encode(ByVal FilenameToEncode As String, ByVal Filename As String)

        Dim FileToEncode As New FileStream(FilenameToEncode, FileMode.Open, FileAccess.Read)

        Encode(FileToEncode, Filename)

        FileToEncode.Close()

    End Sub

    ''' <summary>
    ''' Treats the whole string as one line, so line breaks are copied unchanged. An "=" before a
    ''' line break is kept and does not join the lines, unlike in the stream and Char() overloads.
    ''' </summary>
    Public Shared Function Decode(ByVal StringToDecode As String) As String

        Return QPDecode(StringToDecode.ToCharArray)

    End Function

    Public Shared Function Decode(ByVal StreamToDecode As Stream) As String

        Dim StReader As StreamReader
        Dim Line As String
        Dim DecodedString As New StringBuilder

        StReader = New StreamReader(StreamToDecode, Text.Encoding.Default, True, _Buffer_size)

        Line = StReader.ReadLine

        Do Until Line Is Nothing

            ' A line ending in "=" is a soft break: QPDecode drops that "=" and no newline is
            ' added, so the next line joins it. QPEncode always escapes "=", so encoded lines
            ' never end in a bare one.
            DecodedString.Append(QPDecode(Line.ToCharArray) & If(Line.EndsWith("="), "", vbNewLine))

            Line = StReader.ReadLine

            RaiseEvent Progress(CInt(CDec(StreamToDecode.Position) * 100 / StreamToDecode.Length), 100, EventOperation.Decode)

        Loop

        Return DecodedString.ToString

    End Function

    Public Shared Function Decode(ByVal CharsToDecode As Char()) As String

        Dim Buffer As MemoryStream

        Buffer = New MemoryStream(Text.Encoding.Default.GetBytes(CharsToDecode))

        Decode = Decode(Buffer)

        Buffer.Close()

    End Function

    Public Shared Function DecodeFile(ByVal FilenameToDecode As String) As String

        Dim FileToDecode As New FileStream(FilenameToDecode, FileMode.Open, FileAccess.Read)

        DecodeFile = Decode(FileToDecode)

        FileToDecode.Close()

    End Function

    Public Shared Sub Decode(ByVal StreamToDecode As Stream, ByVal Filename As String)

        Dim StReader As StreamReader
        Dim StWriter As StreamWriter
        Dim Line As String
        Dim DecodedFile As FileStream

        StReader = New StreamReader(StreamToDecode, Text.Encoding.Default, True, _Buffer_size)
        ' Like the encoding overload, this overwrites Filename and leaves the source stream open.
        DecodedFile = New FileStream(Filename, FileMode.Create, FileAccess.Write)
        StWriter = New StreamWriter(DecodedFile, Text.Encoding.Default, _Buffer_size)

        Line = StReader.ReadLine

        Do Until Line Is Nothing

            StWriter.Write(QPDecode(Line.ToCharArray) & If(Line.EndsWith("="), "", vbNewLine))

            Line = StReader.ReadLine

            RaiseEvent Progress(CInt(CDec(StreamToDecode.Position) * 100 / StreamToDecode.Length), 100, EventOperation.Decode)

        Loop

        StWriter.Close()
        DecodedFile.Close()

    End Sub

    Public Shared Sub Decode(ByVal CharsToDecode As Char(), ByVal Filename As String)

        Dim Buffer As MemoryStream

        Buffer = New MemoryStream(Text.Encoding.Default.GetBytes(CharsToDecode))

        Decode(Buffer, Filename)

        Buffer.Close()

    End Sub

    Public Shared Sub DecodeFile(ByVal FilenameToDecode As String, ByVal Filename As String)

        Dim FileToDecode As New FileStream(FilenameToDecode, FileMode.Open, FileAccess.Read)

        Decode(FileToDecode, Filename)

        FileToDecode.Close()

    End Sub

    Private Shared Function QPEncode(ByVal Chars As Char()) As String

        Dim i As Integer
        Dim HexCode As String = ""
        Dim Ord As Integer
        Dim EncodedString As New StringBuilder

        For i = 0 To Chars.Length - 1

            ' Asc gives the character's code in the system ANSI code page, not its Unicode value.
            Ord = Asc(Chars(i))

            ' Control characters (tab included), "=" (61) and anything above 126 are escaped,
            ' while space passes through. For example, "=" gives Hex(61) = "3D", written "=3D",
            ' and a tab gives "9", padded to "=09".
            If Ord < 32 Or Ord = 61 Or Ord > 126 Then
                HexCode = Hex(Ord).ToUpper
                If HexCode.Length() = 1 Then

                    HexCode = "0" & HexCode

                End If

                EncodedString.Append("=" & HexCode)

            Else

                EncodedString.Append(Chars(i))

            End If

        Next

        Return EncodedString.ToString

    End Function

    Private Shared Function QPDecode(ByVal Chars As Char()) As String

        Dim i As Integer
        Dim DecodedString As New StringBuilder

        Dim HexCode As String
        Dim DecChars As Integer


        For i = 0 To Chars.Length - 1

            If CStr(Chars(i)) <> "=" Then

                DecodedString.Append(Chars(i))

            ElseIf i + 2 > Chars.Length - 1 Then

                ' a soft line break ends the line; an "=" with one character after it stays
                If i < Chars.Length - 1 Then DecodedString.Append(Chars(i))

            Else

                ' A leading "0" is dropped because Hex never pads, so "=09" gives HexCode "9",
                ' which can equal Hex(9) below.
                If CStr(Chars(i + 1)) = "0" Then
                    HexCode = CStr(Chars(i + 2))
                Else
                    HexCode = CStr(Chars(i + 1)) & CStr(Chars(i + 2))
                End If

                ' a code that is no hex number gives 0, which stays an "=" below
                Call Integer.TryParse(HexCode, Globalization.NumberStyles.HexNumber, Nothing, DecChars)

                ' Only codes that Hex reproduces exactly are decoded, which means uppercase
                ' digits. "=3D" parses to 61 and Hex(61) = "3D", so an "=" is appended. "=3d" also
                ' parses to 61 but fails the compare, so "=", "3" and "d" stay as text. "=00"
                ' decodes to Chr(0).
                If HexCode = Hex(DecChars) Then

                    ' Chr maps codes above 127 through the ANSI code page, the same one Asc uses
                    ' in QPEncode.
                    DecodedString.Append(Chr(DecChars))

                    ' Skips the two hex digits, and the For loop then steps past the second.
                    i = i + 2

                Else

                    DecodedString.Append(Chars(i))

                End If

            End If
        Next

        Return DecodedString.ToString

    End Function

End Class
