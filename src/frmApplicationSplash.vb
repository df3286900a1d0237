Public Class frmApplicationSplash
    Private Sub frmApplicationSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call MyApplication_Startup()
        ' The label's designer text is the format and receives major, minor, build and revision in
        ' that order.
        m_Label_Version.Text = String.Format(m_Label_Version.Text, My.Application.Info.Version.Major, _
            My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        m_Label_Copyright.Text = My.Application.Info.Copyright
        m_Timer.Enabled = True
    End Sub
    Private Sub m_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Timer.Tick
        frmApplicationMain.Show()
        Me.Close()
    End Sub
    Private Sub MyApplication_Startup()
        Dim _WinForm As Form
        Dim _Notice As mdlDefinitions.NoticeProfileStructure

        g_OptionSettingsRegistryKey = g_def_ApplicationRegistryKey & g_def_OptionSettingsRegistryKey
        g_WindowSettingsRegistryKey = g_def_ApplicationRegistryKey & g_def_WindowSettingsRegistryKey

        If Not GetServerConfig() Then
            MsgBox("서버 접속에 실패하였습니다.", MsgBoxStyle.Exclamation)
            End
        End If

        If Not PasswordInitialized() Then
            _WinForm = New SeldaNor.frmApplicationStart
            _WinForm.ShowDialog()
            ' If the start dialog closes and PasswordInitialized is still False, the program ends.
            If Not PasswordInitialized() Then
                End
            End If
        Else
            _WinForm = New SeldaNor.frmApplicationValidation
            CType(_WinForm, SeldaNor.frmApplicationValidation).Item = "개인정보보호를 위하여 프로그램 실행 시 사용자 인증과정을 거치게 됩니다."
            ' A sign-in that is cancelled or closed ends the program as well.
            If _WinForm.ShowDialog <> DialogResult.OK Then End
        End If

        _Notice = Nothing
        If GetNoticeProfile(_Notice) Then

            _WinForm = New SeldaNor.frmApplicationNotice
            CType(_WinForm, SeldaNor.frmApplicationNotice).Item = _Notice.Contents
            _WinForm.ShowDialog()

            If _Notice.IsExpired = 1 Then
                End
            End If

        End If
    End Sub
End Class
