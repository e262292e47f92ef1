''' <summary>
''' Keeps one booked book or magazine as plain get/set pairs: its title, id, marker url, Daisy url
''' and whether it is downloaded. No setter checks its value, so a field never set reads Nothing, or
''' False for downloaded, and a later set simply replaces the earlier value.
''' </summary>
Public Class Book

    Private title As String
    Private id As String
    Private urlMarker As String
    Private urlDaisy As String
    Private downloaded As Boolean

    Public Function getTitle() As String
        Return title
    End Function

    Public Sub setTitle(ByVal value As String)
        title = value
    End Sub

    Public Function getId() As String
        Return id
    End Function

    Public Sub setId(ByVal value As String)
        id = value
    End Sub

    Public Function getUrlMarker() As String
        Return urlMarker
    End Function

    Public Sub setUrlMarker(ByVal value As String)
        urlMarker = value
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
