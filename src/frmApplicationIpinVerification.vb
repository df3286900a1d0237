Public Class frmApplicationIpinVerification

#Region " Constant Variables "
    Private Const m_def_ResponseSignature As String = "TORBEVIK_IBB"
#End Region

#Region " Win32 API's "
#End Region

#Region " Properties "
#End Region

#Region " Variables "
#End Region

#Region " Functions "
    Private Sub frmApplicationIpinVerification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The border is measured before resizing, so the final client area is 445x550 whatever
        ' border style is used.
        Dim borderWidth As Integer = Me.Width - m_WebBrowser.Width
        Dim borderHeight As Integer = Me.Height - m_WebBrowser.Height

        m_WebBrowser.ScrollBarsEnabled = False
        m_WebBrowser.ScriptErrorsSuppressed = True
        m_WebBrowser.Navigate(g_URL_iName, "_self", Nothing, "Referer: " & g_URL_Center & vbCrLf)

        ' Load blocks here until the first page completes. DocumentCompleted can run inside this
        ' loop.
        Do While m_WebBrowser.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop

        Me.Width = borderWidth + 445
        Me.Height = borderHeight + 550

        Application.DoEvents()
    End Sub

    Private Sub m_WebBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles m_WebBrowser.DocumentCompleted
        ' Only the destination page is parsed. Intermediate pages are ignored.
        If InStr(e.Url.ToString, g_URL_iNameDst) = 0 Then Return
        Me.Visible = False

        Dim responseResult As Boolean
        Dim responseBody As String = m_WebBrowser.DocumentText
        ' Expects exactly three CR-separated lines: signature, status, and a dash-separated
        ' "name-flag-number" payload. The payload "A-1-B" sets g_Ipin to True.
        Dim responseElements As String() = responseBody.Split(New Char() {vbCr})

        ' Any other shape leaves the form open with no message.
        If responseElements.Count = 3 Then
            If responseElements(0) = m_def_ResponseSignature Then
                Select Case responseElements(1).Trim
                    Case "OK"
                        Dim payload As String() = responseElements(2).Trim.Split(New Char() {"-"c})
                        g_Name = payload(0)
                        g_Ipin = IIf(payload(1) = "1", True, False)
                        g_IpinNo = payload(2)
                        responseResult = True
                    Case Else
                        responseResult = False
                End Select

                ShowResult(responseResult)
            End If
        End If
    End Sub

    Private Sub ShowResult(ByVal ResponseResult As Boolean)
        If ResponseResult = False Then
            MsgBox("본인확인에 실패하였습니다.", MsgBoxStyle.Exclamation)
        ElseIf ResponseResult = True Then
            MsgBox("본인확인에 성공하였습니다.", MsgBoxStyle.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        Me.Close()
    End Sub
#End Region

End Class
