''' <summary>
''' Runs the application as a tray icon with a hidden form. On load the form hides itself and shows
''' the tray balloon. One shared click handler dispatches every menu item by comparing the sender's
''' Name with each item's Name. Capture, Report and a tray double-click first call IsConfigured; if
''' it returns False, they warn and trigger the Option item. The Option item opens the option dialog
''' only after a validation dialog returns OK. Closing releases the tray icon before End stops the
''' process.
''' </summary>
Public Class frmApplicationMain

#Region "1. 폼 시작 및 종료 이벤트"
    Private Sub frmApplicationMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close path but Windows shutting down, including the Exit menu, asks first. Any
        ' answer but Yes cancels the close and keeps the tray icon running.
        If e.CloseReason <> CloseReason.WindowsShutDown AndAlso MsgBox("프로그램을 종료하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            e.Cancel = True : Exit Sub
        End If

        ' The icon is hidden before it is disposed so it leaves the tray at once; End then stops
        ' the process immediately.
        m_NotifyIcon.Visible = False
        m_NotifyIcon.Dispose()

        End

    End Sub

    Private Sub frmApplicationMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form is hidden and minimized so that only the tray icon is visible from startup.
        Me.Visible = False
        WindowState = FormWindowState.Minimized

        ' The balloon timeout is given in milliseconds, here 3000.
        m_NotifyIcon.ShowBalloonTip(3000)
    End Sub
#End Region

#Region "2. 메뉴 아이템 클릭 이벤트"
    Private Sub m_ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_Exit.Click, _
                                                                                                        m_ToolStripMenuItem_Option.Click, _
                                                                                                        m_ToolStripMenuItem_About.Click, _
                                                                                                        m_ToolStripMenuItem_Result.Click, _
                                                                                                        m_ToolStripMenuItem_Report.Click, _
                                                                                                        m_ToolStripMenuItem_Capture.Click, _
                                                                                                        m_ToolStripMenuItem_Web.Click, _
                                                                                                        m_ToolStripMenuItem_Help.Click
        ' Name is read late-bound from the Object sender, so each handled menu item needs a
        ' distinct Name for its case to be chosen.
        Select Case sender.Name
            Case m_ToolStripMenuItem_About.Name
                    Dim frm As Form = New frmApplicationAbout()
                    frm.ShowDialog()
                    frm.Dispose()
            Case m_ToolStripMenuItem_Capture.Name
                    ' PerformClick runs this same handler again with the Option item as sender, so
                    ' validation and the option dialog open before the Exit Sub.
                    If IsConfigured() = False Then
                        MsgBox("환경설정이 수행되지 않았거나 환경설정에 오류가 있습니다. 확인 후 이용하시기 바랍니다.", MsgBoxStyle.Exclamation)
                        m_ToolStripMenuItem_Option.PerformClick()
            Exit Sub
                    End If

                    ' Capture is modal, so the menu waits until it closes and the form is then
                    ' disposed.
                    Dim frm As Form = New frmApplicationCapture()
                    frm.ShowDialog()
                    frm.BringToFront()
                    frm.Dispose()
            Case m_ToolStripMenuItem_Exit.Name
                Me.Close()
            Case m_ToolStripMenuItem_Help.Name
                    Dim wb As New WebBrowser()
                    ' With newWindow set to True, the page opens in a separate browser window
                    ' instead of in this unshown control.
                    wb.Navigate(g_URL_Help, True)
            Case m_ToolStripMenuItem_Option.Name
                    Dim frm As Form = New frmApplicationValidation()
                    ' Any result other than OK from validation disposes that dialog and skips the
                    ' option dialog.
                    If frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then frm.Dispose() : Exit Sub
                    frm.Dispose()

                    frm = New frmApplicationOption()
                    frm.ShowDialog()
                    frm.Dispose()
            Case m_ToolStripMenuItem_Result.Name
                    Dim wb As New WebBrowser()
                    wb.Navigate(g_URL_Result, True)
            Case m_ToolStripMenuItem_Report.Name
                    If IsConfigured() = False Then
                        MsgBox("환경설정이 수행되지 않았거나 환경설정에 오류가 있습니다. 확인 후 이용하시기 바랍니다.", MsgBoxStyle.Exclamation)
                        m_ToolStripMenuItem_Option.PerformClick()
            Exit Sub
                    End If

                    Dim frm As Form = New frmApplicationReport()
                    ' Report opens modeless, so each click creates a new instance while the tray
                    ' stays usable.
                    frm.Show()
                    frm.BringToFront()
            Case m_ToolStripMenuItem_Web.Name
                    Dim wb As New WebBrowser()
                    wb.Navigate(g_URL_Center, True)
        End Select

    End Sub

    Private Sub m_NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_NotifyIcon.MouseDoubleClick
        ' A double-click repeats the Report menu path with the same configuration check.
        If IsConfigured() = False Then
            MsgBox("환경설정이 수행되지 않았거나 환경설정에 오류가 있습니다. 확인 후 이용하시기 바랍니다.", MsgBoxStyle.Exclamation)
            m_ToolStripMenuItem_Option.PerformClick()
            Exit Sub
        End If

        Dim frm As Form = New frmApplicationReport()
        frm.Show()
        frm.BringToFront()
    End Sub
#End Region

End Class
