Public Class Chapter

    Private title As String
    ' One slot more than the urls set: the last one stays Nothing, as Download expects.
    Private urlMp3 As String() = New String(0) {}
    Private urlDaisy As String
    Private downloaded As Boolean

    Public Function getTitle() As String
        Return title
    End Function

    Public Sub setTitle(ByVal value As String)
        title = value
    End Sub

    Public Function getUrlMp3() As String()
        Return urlMp3
    End Function

    ''' <summary>
    ''' Adds one more mp3 url of the chapter.
    ''' </summary>
    Public Sub setUrlMp3(ByVal value As String)
        urlMp3(urlMp3.Length - 1) = value
        ReDim Preserve urlMp3(urlMp3.Length)
    End Sub

    Public Function getUrlDaisy() As String
        Return urlDaisy
    End Function

    Public Sub setUrlDaisy(ByVal value As String)
        urlDaisy = value
    End Sub

    Public Function isDownloaded() As Boolean
        Return downloaded
    End Function

    Public Sub setDownloaded(ByVal value As Boolean)
        downloaded = value
    End Sub

End Class
