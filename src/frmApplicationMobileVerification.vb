' Loads an identity-verification page in the embedded browser, sending g_URL_Center as the
' Referer, and waits for it to finish. When the browser reaches the g_URL_iNameDst page, it reads
' that page as a signature line, a status line and a hyphen-separated payload. An OK status fills
' g_Name, g_Ipin and g_IpinNo and closes the form with DialogResult OK. Any other status shows a
' failure message and closes the form.
Imports System.Resources
Imports System.Threading

Public Class frmApplicationMobileVerification

    Private Const m_def_ResponseSignature As String = "TORBEVIK_IBB"

    Private Sub frmApplicationMobileVerification_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim w, h As Integer

        ' This is the margin the form adds around the browser, so the resize below gives a size of
        ' 425 by 550 plus that margin.
        w = Me.Width - m_WebBrowser.Width
        h = Me.Height - m_WebBrowser.Height

        m_WebBrowser.ScrollBarsEnabled = False
        m_WebBrowser.ScriptErrorsSuppressed = True

        m_WebBrowser.Navigate(g_URL_rName, "_self", Nothing, "Referer: " & g_URL_Center & ControlChars.NewLine)

        ' Handles pending messages every 100 ms until the page has fully loaded, so the resize
        ' only happens after loading.
        While m_WebBrowser.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        End While

        Me.Width = w + 425
        Me.Height = h + 550

        Application.DoEvents()

    End Sub

    Private Sub m_WebBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles m_WebBrowser.DocumentCompleted
        Dim Values() As String

        ' Skips every page except the result page.
        If InStr(e.Url.ToString(), g_URL_iNameDst) = 0 Then Exit Sub

        Me.Visible = False

        ' The page needs exactly three lines with the expected signature first; otherwise the form
        ' stays hidden and no message is shown.
        Values = m_WebBrowser.DocumentText.Split(New Char() {vbCr})


        '[0-페이지 구분자]OK[1-1:고유식별번호(I-PIN)]
        If Values.Count = 3 Then

            '시그너처 비교
            If Values(0) <> m_def_ResponseSignature Then Exit Sub

            If Values(1).Trim() = "OK" Then
                ' For example, "A-1-X" sets g_Name to "A", g_Ipin to True and g_IpinNo to "X"; a
                ' middle field other than "1" gives False.
                Values = Values(2).Trim().Split(New Char() {"-"})
                g_Name = Values(0)
                g_Ipin = IIf(Values(1) = "1", True, False)
                g_IpinNo = Values(2)

                ShowResult(True)
            Else
                ShowResult(False)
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


End Class
