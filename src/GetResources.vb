Imports System.IO
Class GetResources
    ''' <summary>
    ''' 取得當前assembly的strem
    ''' </summary>
    ''' <param name="FileName">資源檔的檔名</param>
    Public Shared Function GetStream(ByVal FileName As String) As Stream
        ' Resource names are the assembly name, a dot and FileName, e.g. "App.logo.png". An
        ' unknown name yields Nothing.
        Return Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & FileName)
    End Function
    ''' <summary>
    ''' 取得當前assembly的Image檔
    ''' </summary>
    ''' <param name="FileName">資源檔的檔名</param>
    Public Shared Function GetBitmap(ByVal FileName As String) As Bitmap
        Dim strm As Stream
        Dim img As Image
        strm = GetStream(FileName)
        ' A missing resource gives a blank 1x1 bitmap, so callers never receive Nothing here.
        If IsNothing(strm) Then Return New Bitmap(1, 1)
        ' Image.FromStream needs its stream as long as the image lives: a copy is kept instead
        Using Loaded As Image = Image.FromStream(strm)
            img = New Bitmap(Loaded)
        End Using
        Try
            strm.Close()
        Catch ex As Exception

        End Try
        Return img
    End Function
    ''' <summary>
    ''' 取得當前assembly的Icon檔
    ''' </summary>
    ''' <param name="FileName">資源檔的檔名</param>
    Public Shared Function GetIcon(ByVal FileName As String) As Icon
        Dim strm As Stream
        Dim obj As Icon
        strm = GetStream(FileName)
        ' Unlike GetBitmap, a missing icon returns Nothing, so callers must check.
        If IsNothing(strm) Then Return Nothing
        obj = New Icon(strm)
        Try
            strm.Close()
        Catch ex As Exception

        End Try
        Return obj
    End Function
End Class
