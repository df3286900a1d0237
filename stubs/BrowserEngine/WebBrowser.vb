' The stand-in browser engine behind System.Windows.Forms.WebBrowser under Mono, which has none
' on this machine. With MONO_BROWSER_ENGINE=webkit, Mono.WebBrowser.Manager loads this assembly
' ("mono-webkit") and creates Mono.WebKit.WebBrowser as its engine. It is not a browser: it
' fetches each page over HTTP and hands WebBrowser the page's text and final address; it draws
' nothing. What no caller reaches answers Nothing or does nothing. Its events live in
' Events/EngineEvents.cs, since Visual Basic cannot declare one of them.
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Public Class WebBrowser
    Inherits EngineEvents

    Private m_Document As Document
    Private ReadOnly m_Navigation As New Navigation(Me)

    Public Overrides ReadOnly Property Initialized As Boolean = True
    Public Overrides ReadOnly Property Window As IWindow
    Public Overrides Property Offline As Boolean
    Public Overrides Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
        Return True
    End Function
    Public Overrides Sub Shutdown()
    End Sub
    Public Overrides Sub FocusIn(ByVal focus As FocusOption)
    End Sub
    Public Overrides Sub FocusOut()
    End Sub
    Public Overrides Sub Activate()
    End Sub
    Public Overrides Sub Deactivate()
    End Sub
    Public Overrides Sub Resize(ByVal width As Integer, ByVal height As Integer)
    End Sub
    Public Overrides Sub Render(ByVal data As Byte())
    End Sub
    Public Overrides Sub Render(ByVal html As String)
    End Sub
    Public Overrides Sub Render(ByVal html As String, ByVal uri As String, ByVal contentType As String)
    End Sub
    Public Overrides Sub ExecuteScript(ByVal script As String)
    End Sub
    Public Overrides ReadOnly Property Document As IDocument
        Get
            Return m_Document
        End Get
    End Property
    Public Overrides ReadOnly Property Navigation As INavigation
        Get
            Return m_Navigation
        End Get
    End Property

    ''' <summary>Shows a page that Navigation has fetched.</summary>
    Friend Sub Loaded(ByVal Page As Document)
        m_Document = Page
        OnLoaded(Page.Url)
    End Sub
End Class
