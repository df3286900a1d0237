Public Class SetupTests
    Private Const Identity As String = "홍길동-1-1234567890123"

    <Fact>
    Public Sub FirstRunVerifiesTheNameSavesTheProfileAndShowsTheNotice()
        Using Center As New ReportCenterStub(Identity)
            RunUi(Sub()
                      ResetProfile()
                      Dim NameShown As String = Nothing, NoticeShown As String = Nothing
                      Steps({OnForm(Of frmApplicationStart)(Sub(Start) Start.m_Button.PerformClick()),
                             OnForm(Of frmApplicationRealNameVerification)(Sub(Check) Check.m_Button_Ok.PerformClick()),
                             Press("OK"),
                             OnForm(Of frmApplicationOption)(Sub(Settings) NameShown = Settings.m_CcTextBox_Name.Text)}.
                            Concat(SaveSettingsSteps(Nothing, "secret123")).
                            Concat({OnForm(Of frmApplicationNotice)(Sub(Notice)
                                                                        NoticeShown = Notice.Item
                                                                        Notice.m_Button.PerformClick()
                                                                    End Sub)}).ToArray())
                      Dim Splash As New frmApplicationSplash()
                      Splash.Show()
                      Assert.True(WaitFor(Function() OpenForm(Of frmApplicationMain)() IsNot Nothing))
                      Assert.True(OpenForm(Of frmApplicationMain)().m_NotifyIcon.Visible)
                      Assert.Equal({"본인확인에 성공하였습니다.", "환경설정 정보가 저장되었습니다."}, Messages.Where(Function(Text) Not Text.EndsWith("?")))
                      Assert.Equal("홍길동", NameShown)
                      Assert.StartsWith("불법 유해정보 민원 신고센터 공지사항", NoticeShown)
                      Assert.True(IsConfigured())
                      Assert.True(IsValidPassword("secret123"))
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub FailedIdentityCheckKeepsTheCheckOpenForTheOtherWay()
        Using Center As New ReportCenterStub()
            RunUi(Sub()
                      ResetProfile()
                      GetServerConfig()
                      Dim StillOpen As Boolean
                      Steps(OnForm(Of frmApplicationRealNameVerification)(Sub(Check) Check.m_Button_IPIN.PerformClick()),
                            Press("OK"),
                            OnForm(Of frmApplicationRealNameVerification)(Sub(Check)
                                                                              StillOpen = True
                                                                              Check.m_Button_Cancel.PerformClick()
                                                                          End Sub))
                      Assert.Equal(DialogResult.Cancel, New frmApplicationRealNameVerification().ShowDialog())
                      Assert.Equal({"본인확인에 실패하였습니다."}, Messages)
                      Assert.True(StillOpen)
                      Assert.False(PasswordInitialized())
                  End Sub)
        End Using
    End Sub

    <Theory>
    <InlineData("Yes")>
    <InlineData("No")>
    Public Sub NameMismatchAsksBeforeWipingTheProfile(ByVal Choice As String)
        Using Center As New ReportCenterStub(Identity)
            RunUi(Sub()
                      ResetProfile()
                      GetServerConfig()
                      Steps(SaveSettingsSteps("김철수", "secret123"))
                      Call New frmApplicationOption().ShowDialog()
                      Assert.True(IsConfigured())

                      Steps(OnForm(Of frmApplicationRealNameVerification)(Sub(Check) Check.m_Button_Ok.PerformClick()), Press("OK"), Press(Choice))
                      Dim Result As DialogResult = New frmApplicationRealNameVerification().ShowDialog()
                      Assert.StartsWith("환경설정 정보와 본인확인 정보가 일치하지 않습니다.", Messages.Last())
                      If Choice = "Yes" Then
                          Assert.Equal(DialogResult.OK, Result)
                          Assert.False(PasswordInitialized())
                      Else
                          Assert.Equal(DialogResult.Cancel, Result)
                          Assert.True(IsConfigured())
                      End If
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub LinksRequestTheirPagesFromTheCenter()
        Using Center As New ReportCenterStub()
            RunUi(Sub()
                      GetServerConfig()
                      Dim Main As New frmApplicationMain()
                      Main.m_ToolStripMenuItem_Web.PerformClick()
                      Main.m_ToolStripMenuItem_Help.PerformClick()
                      Main.m_ToolStripMenuItem_Result.PerformClick()
                      Dim Settings As New frmApplicationOption()
                      Raise(Settings.m_LinkLabel, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                      Assert.True(WaitFor(Function() {"center", "help", "result", "person"}.All(Function(Page) Center.Logged("GET /ibb/" & Page & ".html -> 200"))))
                      Main.m_NotifyIcon.Dispose()
                  End Sub)
        End Using
    End Sub
End Class
