' Renders a web page into a bitmap by loading it in an off-screen WebBrowser on a separate STA
' thread. Capture starts that thread and waits for it. Capture_Internal navigates and pumps
' messages until loading is complete. The DocumentCompleted handler then measures the page, sizes
' the browser and draws it. For small framesets, GetFrame loads each frame source in its own
' browser to enlarge m_Width and m_Height. Those fields and m_Bitmap are the state shared across
' the thread and handlers.
Imports System.Threading
Imports System.Windows.Forms

Public Class WebPageCapture

#Region "Members"

    Public Property m_URL As String
    Public Property m_Width As Integer
    Public Property m_Height As Integer
    Public Property m_Bitmap As Bitmap

#End Region

    Sub New(ByVal url As String)
        m_URL = url
    End Sub

    ''' <summary>
    ''' WebBrowser needs an STA thread; Join blocks the caller until capture ends, and m_Bitmap
    ''' keeps its earlier value if no matching DocumentCompleted fires, or is Nothing if the
    ''' capture failed.
    ''' </summary>
    Public Function Capture() As Bitmap
        Dim thrd As Thread = New Thread(New ThreadStart(AddressOf Me.Capture_Internal))
        thrd.SetApartmentState(ApartmentState.STA)
        thrd.Start()
        thrd.Join()

        Return m_Bitmap
    End Function

    Public Function CheckURL() As Boolean
        Try
            Dim _URI As Uri = New Uri(IIf(InStr(m_URL, "//") = 0, "http://" + m_URL, m_URL))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Capture_Internal()
        Dim _WebBrowser As WebBrowser = New WebBrowser

        Try
            _WebBrowser.ScrollBarsEnabled = False
            _WebBrowser.ScriptErrorsSuppressed = True
            ' Addresses containing the checked domain are requested with a fixed Referer header;
            ' all others are plain navigations.
            If InStr(m_URL.ToLower, ".naver.com/") > 0 Then
                _WebBrowser.Navigate(m_URL, "_self", Nothing, "Referer: http://search.naver.com/" & vbCrLf)
            Else
                _WebBrowser.Navigate(m_URL)
            End If
            AddHandler _WebBrowser.DocumentCompleted, AddressOf WebBrowser_DocumentCompleted

            ' DoEvents keeps this thread's message queue moving, which the browser needs in order
            ' to load and raise DocumentCompleted; the 1 ms sleep slows the polling.
            While Not _WebBrowser.ReadyState = WebBrowserReadyState.Complete
                Application.DoEvents()
                Thread.Sleep(1)
            End While

        Catch ex As Exception
            ' Nothing handles an exception on this thread, so the failure reaches the caller as
            ' no bitmap.
            m_Bitmap = Nothing
        Finally
            _WebBrowser.Dispose()
        End Try
    End Sub

    Private Sub WebBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' Also fires for frames; only the browser's own document, wherever m_URL led, is measured.
        If Not e.Url.Equals(CType(sender, WebBrowser).Url) Then Exit Sub

        Dim _WebBrowser As WebBrowser = sender

        m_Width = _WebBrowser.Document.Body.ScrollRectangle.Width
        m_Height = _WebBrowser.Document.Body.ScrollRectangle.Height

        ' Only a page under 640 wide and under 480 high whose source contains "<frame" has its
        ' frames probed; GetFrame can only raise m_Width and m_Height.
        If m_Width < 640 And m_Height < 480 And InStr(_WebBrowser.DocumentText.ToLower, "<frame") > 0 Then
            GetFrame(m_URL, _WebBrowser.DocumentText)
        End If

        ' Each dimension gets its default separately: a 600x900 measurement becomes 1024x900.
        If m_Width < 640 Then m_Width = 1024
        If m_Height < 480 Then m_Height = 768

        With _WebBrowser
            .ClientSize = New Size(m_Width, m_Height)
            m_Bitmap = New Bitmap(m_Width, m_Height)
            _WebBrowser.BringToFront()
            _WebBrowser.DrawToBitmap(m_Bitmap, _WebBrowser.Bounds)
            Dim _Drawn As Bitmap = m_Bitmap
            ' GetThumbnailImage at the same size makes a separate copy that becomes the result,
            ' and the drawn bitmap is then disposed.
            m_Bitmap = m_Bitmap.GetThumbnailImage(m_Width, m_Height, Nothing, New System.IntPtr)
            _Drawn.Dispose()
        End With

    End Sub

    Private Function GetDomain(ByVal URL As String) As String
        Dim _URI As Uri = New Uri(IIf(InStr(URL, "//") = 0, "http://" + URL, URL))
        Return _URI.Host
    End Function

    Private Sub GetFrame(ByVal URL As String, ByVal DocumentText As String)
        If InStr(DocumentText.ToLower, "<frame") = 0 Then Exit Sub

        Dim i As Integer
        Dim Text_Quote As String
        Dim FrameTags As String()
        Dim SrcParts As String()
        Dim _WebBrowser As WebBrowser = New WebBrowser

        ' Element 0 holds the text before the first tag and is skipped; "<frameset" pieces also
        ' match but are passed over unless they contain "src".
        FrameTags = Split(DocumentText.ToLower.Trim, "<frame")

        For i = LBound(FrameTags) + 1 To UBound(FrameTags)

            If FrameTags(i) <> "" And InStr(FrameTags(i), "src") > 0 Then

                ' Spaces around "=" are removed so that "src = x" and "src=x" both split on
                ' "src=".
                SrcParts = Split(FrameTags(i).Trim.Replace(" =", "=").Replace("= ", "="), "src=")

                If UBound(SrcParts) > 0 Then

                    Text_Quote = Mid(SrcParts(1).Trim, 1, 1)

                    ' A quoted value ends at its matching quote and an unquoted one at the first
                    ' space, so src='top.html' name=t gives "top.html".
                    If Text_Quote = """" Or Text_Quote = "'" Then
                        SrcParts(1) = Mid(SrcParts(1), 2)
                        SrcParts = Split(SrcParts(1).Trim, Text_Quote)
                    Else
                        SrcParts = Split(SrcParts(1).Trim, " ")
                    End If

                    ' The value was found in lowered text, so the same position and length are
                    ' copied from the original text to keep its casing, giving "Top.HTML" rather
                    ' than "top.html".
                    SrcParts(0) = Mid(DocumentText, InStr(DocumentText.ToLower, SrcParts(0)), SrcParts(0).Length)

                    ' "/top.html" under host "a.b" gives "a.b/top.html", with no scheme; any other
                    ' source is resolved against the frameset's own address, as a browser does.
                    If Mid(SrcParts(0).Trim, 1, 1) = "/" Then
                        SrcParts(0) = GetDomain(URL) + SrcParts(0).Trim
                    Else
                        SrcParts(0) = New Uri(New Uri(IIf(InStr(URL, "//") = 0, "http://" + URL, URL)), SrcParts(0).Trim).AbsoluteUri
                    End If

                    If InStr(SrcParts(0).Trim.ToLower, ".naver.com/") > 0 Then
                        _WebBrowser.Navigate(SrcParts(0).Trim, "_self", Nothing, "Referer: http://search.naver.com/" & vbCrLf)
                    Else
                        _WebBrowser.Navigate(SrcParts(0).Trim)
                    End If

                    While Not _WebBrowser.ReadyState = WebBrowserReadyState.Complete
                        Application.DoEvents()
                        Thread.Sleep(1)
                    End While

                    ' The shared size only grows, so it ends as the largest frame width and height
                    ' seen, not their sum.
                    If m_Width < _WebBrowser.Document.Body.ScrollRectangle.Width Then m_Width = _WebBrowser.Document.Body.ScrollRectangle.Width
                    If m_Height < _WebBrowser.Document.Body.ScrollRectangle.Height Then m_Height = _WebBrowser.Document.Body.ScrollRectangle.Height

                    ' Nested framesets recurse with this frame's resolved address as the base.
                    If InStr(_WebBrowser.DocumentText.ToLower, "<frame") > 0 Then GetFrame(SrcParts(0).Trim, _WebBrowser.DocumentText)
                End If
            End If
        Next
        _WebBrowser.Dispose()

    End Sub

End Class
