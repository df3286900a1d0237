' Navigation of the stand-in browser engine (see WebBrowser.vb): Go fetches a page over HTTP.
Imports System.IO
Imports System.Net
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Friend Class Navigation
    Implements INavigation

    Private ReadOnly m_Browser As WebBrowser

    Public Sub New(ByVal Browser As WebBrowser)
        m_Browser = Browser
    End Sub

    ''' <summary>
    ''' Fetches the page, following redirects; its load events come from the calling thread's
    ''' message loop once Go has returned, as a real engine's do.
    ''' </summary>
    Public Sub Go(ByVal url As String) Implements INavigation.Go
        Dim Page As Document = Fetch(url)
        Dim Later As New System.Windows.Forms.Timer With {.Interval = 1}
        AddHandler Later.Tick, Sub()
                                   Later.Dispose()
                                   m_Browser.Loaded(Page)
                               End Sub
        Later.Start()
    End Sub

    Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
        Go(url)
    End Sub

    Private Shared Function Fetch(ByVal Url As String) As Document
        If Not Url.Contains("://") Then Url = "http://" & Url
        Try
            Using Response As HttpWebResponse = WebRequest.Create(Url).GetResponse()
                Dim Encoding As Text.Encoding = Text.Encoding.UTF8
                If Response.ContentType.Contains("charset=") Then Encoding = Text.Encoding.GetEncoding(Response.CharacterSet)
                Using Reader As New StreamReader(Response.GetResponseStream(), Encoding)
                    Return New Document(Response.ResponseUri.ToString(), Reader.ReadToEnd())
                End Using
            End Using
        Catch ex As Exception
            ' A page that can't be had shows the reason, as a browser's error page does.
            Return New Document(Url, ex.Message)
        End Try
    End Function

    Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
    Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
    Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
    Public Function Back() As Boolean Implements INavigation.Back
        Return Nothing
    End Function
    Public Function Forward() As Boolean Implements INavigation.Forward
        Return Nothing
    End Function
    Public Sub Home() Implements INavigation.Home
    End Sub
    Public Sub Reload() Implements INavigation.Reload
    End Sub
    Public Sub Reload(ByVal [option] As ReloadOption) Implements INavigation.Reload
    End Sub
    Public Sub [Stop]() Implements INavigation.Stop
    End Sub
    Public Sub Go(ByVal index As Integer) Implements INavigation.Go
    End Sub
    Public Sub Go(ByVal index As Integer, ByVal relative As Boolean) Implements INavigation.Go
    End Sub
End Class
