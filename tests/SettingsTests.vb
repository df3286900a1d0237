Imports System.IO

Public Class SettingsTests
    Private Shared Function SignIn(ByVal Password As String) As Func(Of Boolean)
        Return OnForm(Of frmApplicationValidation)(Sub(Check)
                                                       Check.m_TextBox.Text = Password
                                                       Raise(Check.m_TextBox, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                                                   End Sub)
    End Function

    <Fact>
    Public Sub SignInIgnoresAnEmptyEntryRefusesAWrongOneAndAcceptsTheRightOne()
        RunUi(Sub()
                  StoreProfile(ValidProfile())
                  Dim StillOpen As Boolean
                  Steps(SignIn("   "),
                        OnForm(Of frmApplicationValidation)(Sub(Check) StillOpen = Messages.Count = 0),
                        SignIn("wrong1"), Press("OK"),
                        OnForm(Of frmApplicationValidation)(Sub(Check)
                                                                Check.m_TextBox.Text = "secret123"
                                                                Check.m_Button_Ok.PerformClick()
                                                            End Sub))
                  Assert.Equal(DialogResult.OK, New frmApplicationValidation().ShowDialog())
                  Assert.True(StillOpen)
                  Assert.Equal({"사용자 인증에 실패하였습니다."}, Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub ResetAnsweredNoKeepsTheProfile()
        RunUi(Sub()
                  StoreProfile(ValidProfile())
                  Steps(OnForm(Of frmApplicationValidation)(Sub(Check) Check.m_Button_Initialize.PerformClick()), Press("No"),
                        OnForm(Of frmApplicationValidation)(Sub(Check) Check.m_Button_Cancel.PerformClick()))
                  Assert.NotEqual(DialogResult.OK, New frmApplicationValidation().ShowDialog())
                  Assert.StartsWith("환경설정 초기화 작업은", Messages.Single())
                  Assert.True(IsConfigured())
              End Sub)
    End Sub

    <Fact>
    Public Sub NoticeAfterSignInShowsTheCentersText()
        Using Center As New ReportCenterStub()
            File.WriteAllText(Path.Combine(Center.Data, "notice.txt"), "0" & vbLf & "오늘의 공지" & vbLf & "둘째 줄")
            RunUi(Sub()
                      StoreProfile(ValidProfile())
                      Dim Shown As String = Nothing
                      Steps(SignIn("secret123"), OnForm(Of frmApplicationNotice)(Sub(Notice)
                                                                                    Shown = Notice.Item
                                                                                    Notice.m_Button.PerformClick()
                                                                                End Sub))
                      Call New frmApplicationSplash().Show()
                      Assert.True(WaitFor(Function() OpenForm(Of frmApplicationMain)() IsNot Nothing))
                      Assert.Equal("오늘의 공지" & vbCrLf & "둘째 줄", Shown)
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledSignInEndsTheProgramBeforeTheNotice()
        ' The program ends with End, which would end the tests too, so it runs as a process of its
        ' own here, on the same registry, and the sign-in, centred on the screen, is cancelled with
        ' Escape through xdotool (without a window manager, keys go to the window under the pointer).
        Using Center As New ReportCenterStub()
            StoreProfile(ValidProfile())
            Dim Built As String = GetType(frmApplicationSplash).Assembly.Location
            Dim Exe As String = Path.Combine(Path.GetTempPath(), "SeldaNor-" & Guid.NewGuid().ToString("N"), "SeldaNor.exe")
            Directory.CreateDirectory(Path.GetDirectoryName(Exe))
            For Each Part As String In Directory.GetFiles(Path.GetDirectoryName(Built), "*.dll").Concat({Built})
                File.Copy(Part, Path.Combine(Path.GetDirectoryName(Exe), Path.GetFileName(Part)))
            Next
            File.WriteAllText(Exe & ".config", Text.RegularExpressions.Regex.Replace(File.ReadAllText(Built & ".config"), "<value>[^<]*</value>", "<value>" & Center.Url("server.txt") & "</value>"))
            Using Program As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """") With {.UseShellExecute = False})
                Try
                    Dim Whole As Rectangle = Screen.PrimaryScreen.Bounds
                    Assert.True(WaitFor(Function()
                                            Process.Start("xdotool", String.Format("mousemove {0} {1} key Escape", Whole.X + Whole.Width \ 2, Whole.Y + Whole.Height \ 2)).WaitForExit()
                                            Return Program.WaitForExit(500)
                                        End Function, 30))
                    Assert.False(Center.Logged("notice.txt"))
                Finally
                    If Not Program.HasExited Then Program.Kill()
                End Try
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SettingsFromTheTrayShowEverySavedValueAgain()
        RunUi(Sub()
                  StoreProfile(ValidProfile())
                  Dim Main As New frmApplicationMain()
                  Steps(SignIn("secret123"), OnForm(Of frmApplicationOption)(Sub(Settings)
                                                                                Settings.m_RadioButton_Organization.Checked = True
                                                                                Settings.m_CcTextBox_OrganizationName.Text = "푸른누리"
                                                                                Settings.m_CcTextBox_Name.Text = "김영희"
                                                                                Settings.m_RadioButton_Female.Checked = True
                                                                                Settings.m_RadioButton_Ages30.Checked = True
                                                                                Settings.m_CcDatePicker.Value = #5/6/1990#
                                                                                Settings.m_CheckBox_Mail.Checked = True
                                                                                Settings.m_CheckBox_Sms.Checked = True
                                                                                Settings.m_CheckBox_Letter.Checked = True
                                                                                Settings.m_CcTextBox_Password.Text = "newpass1"
                                                                                Settings.m_CcTextBox_PasswordCheck.Text = "newpass1"
                                                                                Settings.m_CcComboBox.SelectedIndex = 2
                                                                                Settings.m_CcTextBox_Answer.Text = "김치"
                                                                                Settings.m_CcTextBox_AddressZip.Text = "03100"
                                                                                Settings.m_CcTextBox_AddressMain.Text = "서울특별시 종로구 새빛로 12"
                                                                                Settings.m_CcTextBox_AddressSub.Text = "3층"
                                                                                Settings.m_CcPhoneNumber_Phone1.Text = "02" : Settings.m_CcPhoneNumber_Phone2.Text = "123" : Settings.m_CcPhoneNumber_Phone3.Text = "4567"
                                                                                Settings.m_CcPhoneNumber_Mobile1.Text = "010" : Settings.m_CcPhoneNumber_Mobile2.Text = "9876" : Settings.m_CcPhoneNumber_Mobile3.Text = "5432"
                                                                                Settings.m_CcTextBox_Mail.Text = "younghee@example.com"
                                                                                Settings.m_CheckBox.Checked = True
                                                                                Settings.m_Button_Ok.PerformClick()
                                                                            End Sub), Press("Yes"), Press("OK"))
                  Main.m_ToolStripMenuItem_Option.PerformClick()
                  Assert.Equal({"환경설정 정보를 저장하시겠습니까?", "환경설정 정보가 저장되었습니다."}, Messages)

                  Dim Shown As String() = Nothing
                  Steps(SignIn("newpass1"), OnForm(Of frmApplicationOption)(Sub(Settings)
                                                                               Shown = {Settings.m_RadioButton_Organization.Checked, Settings.m_CcTextBox_OrganizationName.Text, Settings.m_CcTextBox_Name.Text,
                                                                                        Settings.m_RadioButton_Female.Checked, Settings.m_RadioButton_Ages30.Checked, Settings.m_CcDatePicker.Value.Date.ToString("yyyy-MM-dd"),
                                                                                        Settings.m_CheckBox_Mail.Checked, Settings.m_CheckBox_Sms.Checked, Settings.m_CheckBox_Letter.Checked,
                                                                                        Settings.m_CcTextBox_Password.Text, Settings.m_CcTextBox_PasswordCheck.Text, Settings.m_CcComboBox.SelectedIndex, Settings.m_CcTextBox_Answer.Text,
                                                                                        Settings.m_CcTextBox_AddressZip.Text, Settings.m_CcTextBox_AddressMain.Text, Settings.m_CcTextBox_AddressSub.Text,
                                                                                        Settings.m_CcPhoneNumber_Phone1.Text & "-" & Settings.m_CcPhoneNumber_Phone2.Text & "-" & Settings.m_CcPhoneNumber_Phone3.Text,
                                                                                        Settings.m_CcPhoneNumber_Mobile1.Text & "-" & Settings.m_CcPhoneNumber_Mobile2.Text & "-" & Settings.m_CcPhoneNumber_Mobile3.Text,
                                                                                        Settings.m_CcTextBox_Mail.Text}
                                                                               Settings.m_Button_Cancel.PerformClick()
                                                                           End Sub))
                  Main.m_ToolStripMenuItem_Option.PerformClick()
                  Assert.Equal({"True", "푸른누리", "김영희", "True", "True", "1990-05-06", "True", "True", "True", "newpass1", "newpass1", "2", "김치",
                                "03100", "서울특별시 종로구 새빛로 12", "3층", "02-123-4567", "010-9876-5432", "younghee@example.com"}, Shown)
                  Main.m_NotifyIcon.Dispose()
              End Sub)
    End Sub

    <Fact>
    Public Sub SettingsChecksShowTheirMessagesAndSaveWaitsForConsent()
        RunUi(Sub()
                  ResetProfile()
                  Dim Settings As New frmApplicationOption()
                  Settings.Show()
                  Assert.False(Settings.m_Button_Ok.Enabled)
                  Settings.m_CheckBox.Checked = True
                  Assert.True(Settings.m_Button_Ok.Enabled)
                  Dim Cases As Action() = {
                      Sub() Settings.m_CcTextBox_Name.Text = "",
                      Sub()
                          Settings.m_CcTextBox_Name.Text = "홍길동"
                          Settings.m_CcTextBox_Password.Text = "abcdefg" : Settings.m_CcTextBox_PasswordCheck.Text = "abcdefh"
                      End Sub,
                      Sub()
                          Settings.m_CcTextBox_Password.Text = "abc" : Settings.m_CcTextBox_PasswordCheck.Text = "abc"
                      End Sub,
                      Sub()
                          Settings.m_CcTextBox_Password.Text = "abcdefg" : Settings.m_CcTextBox_PasswordCheck.Text = "abcdefg"
                          Settings.m_CcTextBox_Answer.Text = ""
                      End Sub,
                      Sub()
                          Settings.m_CcTextBox_Answer.Text = "파랑"
                          Settings.m_CheckBox_Letter.Checked = True
                      End Sub,
                      Sub()
                          Settings.m_CheckBox_Letter.Checked = False
                          Settings.m_CheckBox_Sms.Checked = True
                      End Sub,
                      Sub()
                          Settings.m_CheckBox_Sms.Checked = False
                          Settings.m_CheckBox_Mail.Checked = True
                      End Sub,
                      Sub() Settings.m_CheckBox_Mail.Checked = False}
                  Dim Checked As New List(Of String)
                  For Each BadInput As Action In Cases
                      BadInput()
                      Answer(If(BadInput Is Cases.Last(), "No", "OK"))
                      Settings.m_Button_Ok.PerformClick()
                      Assert.True(Settings.Visible)
                      Checked.Add(Messages.Single())
                  Next
                  Assert.Equal({"이름을 입력하세요.", "비밀번호와 비밀번호 확인이 일치하지 않습니다.", "비밀번호는 최소 8자 이상으로 설정해야 합니다.",
                                "힌트의 답을 입력하세요.", "주소를 입력하세요.", "휴대전화번호를 입력하세요.", "전자우편주소를 입력하세요.",
                                "결과통보 방법을 선택하지 않았습니다." & vbCrLf & "결과를 알려드리지 않습니다. 계속하시겠습니까?"}, Checked)
                  Assert.False(PasswordInitialized())
              End Sub)
    End Sub
End Class
