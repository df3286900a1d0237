Public Class frmApplicationOption

    Private Sub frmApplicationOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '환경 설정 창에 대한 초기화를 수행합니다.
        Call InitializeComponents()
    End Sub

    Private Sub frmApplicationOption_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '현재 창 상태에 따라서 Capture 기능을 보여줘야할지 말아야할지 결정합니다.
        If Me.WindowState = FormWindowState.Maximized Then
            ' The capture option is shown only while the window is maximized.
            m_CheckBox_Capture.Visible = True
        Else
            m_CheckBox_Capture.Visible = False
        End If
    End Sub

    Private Sub m_Button_Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_Button_Ok.Click
        '저장 버튼에 대한 처리를 수행합니다.
        Call SaveSettings()
    End Sub

    Private Sub m_Button_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_Button_Cancel.Click
        '취소 버튼에 대한 처리를 수행합니다.
        Me.Close()
    End Sub

    Private Sub m_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_CheckBox.CheckedChanged
        '개인정보수집이용에 대한 동의 여부 체크박스의 상태에 따라 저장 버튼의 활성화 여부를 결정합니다.
        m_Button_Ok.Enabled = m_CheckBox.Checked
    End Sub

    Private Sub m_LinkLabel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel.LinkClicked
        '개인정보처리방침 링크에 대한 클릭 이벤트 처리를 수행합니다.
        Dim rBrowserControl As New WebBrowser
        ' newWindow True opens the page in a separate browser window. The WebBrowser control
        ' itself is never shown.
        rBrowserControl.Navigate(g_URL_Person, True)
    End Sub

    Private Sub m_RadioButton_Individual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_RadioButton_Individual.CheckedChanged
        '개인 선택 라디오 버튼의 상태 변화에 따라 단체명 입력 컨트롤의 활성화 여부를 결정합니다.
        m_CcTextBox_OrganizationName.Enabled = Not (m_RadioButton_Individual.Checked)
        ' Switching type fires CheckedChanged on both radios, so the box is cleared twice either
        ' way.
        m_CcTextBox_OrganizationName.Clear()
    End Sub

    Private Sub m_RadioButton_Organization_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_RadioButton_Organization.CheckedChanged
        '단체 선택 라디오 버튼의 상태 변화에 따라 단체명 입력 컨트롤의 활성화 여부를 결정합니다.
        m_CcTextBox_OrganizationName.Enabled = m_RadioButton_Organization.Checked
        m_CcTextBox_OrganizationName.Clear()
        m_CcTextBox_OrganizationName.Focus()
    End Sub

    Private Sub m_LinkLabel_Find_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel_Find.LinkClicked
        '주소 찾기 버튼에 대한 처리를 수행합니다.
        Dim rFormZipAddressFinder As New frmZipAddressFinder
        ' Zip and address change only when the finder returns OK. Zip and main address are
        ' read-only, so this is the only way to fill them.
        If rFormZipAddressFinder.ShowDialog = Windows.Forms.DialogResult.OK Then
            m_CcTextBox_AddressZip.Text = rFormZipAddressFinder.Zip
            m_CcTextBox_AddressMain.Text = rFormZipAddressFinder.Address
            m_CcTextBox_AddressSub.Focus()
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        rFormZipAddressFinder.Dispose()
    End Sub

    Private Sub m_LinkLabel_Reset_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel_Reset.LinkClicked
        '주소 초기화 버튼에 대한 처리를 수행합니다.
        If MsgBox("우편번호 및 주소 정보를 삭제하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            ' If the user does not confirm with Yes, nothing is cleared.
            Exit Sub
        End If
        m_CcTextBox_AddressZip.Clear()
        m_CcTextBox_AddressMain.Clear()
        m_CcTextBox_AddressSub.Clear()
    End Sub

    Private Sub m_CcPhoneNumber_Phone1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles m_CcPhoneNumber_Phone1.KeyPress
        '일반전화번호 첫 번째 입력란에서 키 입력에 대한 처리를 수행합니다.
        If e.KeyChar = "-" Then
            ' Handled suppresses the typed hyphen and moves to the next part. The third boxes have
            ' no such handler.
            e.Handled = True
            m_CcPhoneNumber_Phone2.Focus()
        End If
    End Sub

    Private Sub m_CcPhoneNumber_Phone2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles m_CcPhoneNumber_Phone2.KeyPress
        '일반전화번호 두 번째 입력란에서 키 입력에 대한 처리를 수행합니다.
        If e.KeyChar = "-" Then
            e.Handled = True
            m_CcPhoneNumber_Phone3.Focus()
        End If
    End Sub

    Private Sub m_CcPhoneNumber_Mobile1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles m_CcPhoneNumber_Mobile1.KeyPress
        '휴대전화번호 첫 번째 입력란에서 키 입력에 대한 처리를 수행합니다.
        If e.KeyChar = "-" Then
            e.Handled = True
            m_CcPhoneNumber_Mobile2.Focus()
        End If
    End Sub

    Private Sub m_CcPhoneNumber_Mobile2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles m_CcPhoneNumber_Mobile2.KeyPress
        '휴대전화번호 두 번째 입력란에서 키 입력에 대한 처리를 수행합니다.
        If e.KeyChar = "-" Then
            e.Handled = True
            m_CcPhoneNumber_Mobile3.Focus()
        End If
    End Sub

    Private Sub m_CheckBox_Mail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_CheckBox_Mail.CheckedChanged
        '결과 통보 방법에 대한 체크 상태 변경 이벤트를 처리합니다.
        Call CheckReply()
    End Sub

    Private Sub m_CheckBox_Sms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_CheckBox_Sms.CheckedChanged
        '결과 통보 방법에 대한 체크 상태 변경 이벤트를 처리합니다.
        Call CheckReply()
    End Sub

    Private Sub m_CheckBox_Letter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_CheckBox_Letter.CheckedChanged
        '결과 통보 방법에 대한 체크 상태 변경 이벤트를 처리합니다.
        Call CheckReply()
    End Sub

    Public Sub InitializeComponents()
        '환경 설정 창에 대한 초기화를 수행합니다.
        Call LoadItems()
        Call LoadSettings()
        Call CheckReply()
    End Sub

    ''' <summary>
    ''' This must run before LoadSettings, which selects a question by index.
    ''' </summary>
    Private Sub LoadItems()
        m_CcComboBox.Items.Clear()
        m_CcComboBox.Items.Add("가장 좋아하는 색상은?")
        m_CcComboBox.Items.Add("어릴 적 단짝 친구의 이름은?")
        m_CcComboBox.Items.Add("가장 좋아하는 음식은?")
        m_CcComboBox.Items.Add("가장 여행하고 싶은 나라는?")
        m_CcComboBox.Items.Add("기억에 남는 추억의 장소는?")
        m_CcComboBox.Items.Add("가장 좋아하는 연예인은?")
        m_CcComboBox.Items.Add("자신의 인생 좌우명은?")
        m_CcComboBox.SelectedIndex = 0
    End Sub

    Private Sub LoadSettings()
        '저장된 사용자 정보를 읽어들입니다.
        Dim rSettings As New UserProfileStructure '설정 내용을 보유할 구조체의 인스턴스를 생성합니다.
        ' On a read failure every control keeps its designer default, and the hint question stays
        ' at index 0.
        If GetUserProfile(rSettings) = False Then '사용자 설정 정보를 읽었을 때 오류가 발생하면 함수를 종료합니다.
            Exit Sub
        End If
        With rSettings '가입 시 입력했던 정보로 대체합니다.
            ' An empty stored name means no profile has been saved yet, so the name comes from the
            ' sign-up globals.
            If .Name = "" Then
                .Name = g_Name
                ' The profile is derived only when the value is exactly 13 characters. Otherwise
                ' Sex, BirthDate and Ages keep what GetUserProfile returned.
                If g_Birthdate.Length = 13 Then
                    ' Digit 7 of the 13-character value decides both sex and century. Odd gives 1
                    ' (male) and even gives 2 (female); above 2 gives "20", otherwise "19". For
                    ' example, "900101" followed by "1..." gives Sex 1 and BirthDate "1990-01-01".
                    .Sex = IIf(Val(Mid(g_Birthdate, 7, 1)) Mod 2 = 1, 1, 2)
                    .BirthDate = (IIf(Val(Mid(g_Birthdate, 7, 1)) > 2, "20", "19") & Mid(g_Birthdate, 1, 2) & "-" & _
                                                                      Mid(g_Birthdate, 3, 2) & "-" & _
                                                                      Mid(g_Birthdate, 5, 2))
                    ' Age band is (year difference + 1) \ 10. A difference of 25 gives 26 \ 10 =
                    ' 2, which selects 20대. A result of 0 or above 9 matches no Case below, so the
                    ' designer default 10대 stays checked.
                    .Ages = (Now.Year - Val(Mid(.BirthDate, 1, 4)) + 1) \ 10
                End If
            End If
        End With
        ' A PetitionType other than 1 or 2 leaves the designer default, Individual.
        Select Case rSettings.PetitionType '민원 유형에 대한 컨트롤 상태를 설정합니다.
            Case 1
                m_RadioButton_Individual.Checked = True
            Case 2
                m_RadioButton_Organization.Checked = True
        End Select
        ' This must run after the petition-type radios are set. Their CheckedChanged handlers
        ' clear this box, which would wipe the loaded name.
        m_CcTextBox_OrganizationName.Text = rSettings.OrganizationName '단체명에 대한 컨트롤에 내용을 설정합니다.
        m_CcTextBox_Name.Text = rSettings.Name '사용자 이름에 대한 컨트롤에 내용을 설정합니다.
        Select Case rSettings.Sex '성별에 대한 컨트롤 상태를 설정합니다.
            Case 1
                m_RadioButton_Male.Checked = True
            Case 2
                m_RadioButton_Female.Checked = True
        End Select
        Select Case rSettings.Ages '연령에 대한 컨트롤 상태를 설정합니다.
            Case 1
                m_RadioButton_Ages10.Checked = True
            Case 2
                m_RadioButton_Ages20.Checked = True
            Case 3
                m_RadioButton_Ages30.Checked = True
            Case 4
                m_RadioButton_Ages40.Checked = True
            Case 5
                m_RadioButton_Ages50.Checked = True
            Case 6
                m_RadioButton_Ages60.Checked = True
            Case 7
                m_RadioButton_Ages70.Checked = True
            Case 8
                m_RadioButton_Ages80.Checked = True
            Case 9
                m_RadioButton_Ages90.Checked = True
        End Select
        m_CcDatePicker.Value = rSettings.BirthDate '생년월일에 대한 컨트롤에 내용을 설정합니다.
        m_CheckBox_Mail.Checked = rSettings.NotifiedByMail '결과통보 방법에 대한 컨트롤 상태를 설정합니다.
        m_CheckBox_Sms.Checked = rSettings.NotifiedBySms '결과통보 방법에 대한 컨트롤 상태를 설정합니다.
        m_CheckBox_Letter.Checked = rSettings.NotifiedByLetter '결과통보 방법에 대한 컨트롤 상태를 설정합니다.
        m_CcTextBox_Password.Text = rSettings.Password '사용자 암호에 대한 컨트롤에 내용을 설정합니다.
        m_CcTextBox_PasswordCheck.Text = rSettings.Password '사용자 암호 확인에 대한 컨트롤에 내용을 설정합니다.
        ' This relies on LoadItems having added 7 questions first. A HintKey outside -1..6 makes
        ' SelectedIndex throw ArgumentOutOfRangeException.
        m_CcComboBox.SelectedIndex = rSettings.HintKey '사용자 암호 찾기 문항에 대한 컨트롤 설정합니다.
        m_CcTextBox_Answer.Text = rSettings.Answer '사용자 암호 찾기 문항에 대한 답을 표시합니다.
        m_CcTextBox_AddressZip.Text = rSettings.AddressZip '우편번호에 대한 컨트롤에 내용을 설정합니다.
        m_CcTextBox_AddressMain.Text = rSettings.AddressMain '기본주소에 대한 컨트롤에 내용을 설정합니다.
        m_CcTextBox_AddressSub.Text = rSettings.AddressSub '상세주소에 대한 컨트롤에 내용을 설정합니다.
        ' Split keeps at most 3 parts, so extra hyphens stay in the third part: "1-2-3-4" gives
        ' "3-4". ReDim pads short results with Nothing, so "02-123" leaves the third box empty.
        Dim rArray() As String = Split(rSettings.Phone, "-", 3)
        ReDim Preserve rArray(2)
        m_CcPhoneNumber_Phone1.Text = rArray(0) '유선 전화번호에 대한 입력 컨트롤에 내용을 설정합니다.
        m_CcPhoneNumber_Phone2.Text = rArray(1) '유선 전화번호에 대한 입력 컨트롤에 내용을 설정합니다.
        m_CcPhoneNumber_Phone3.Text = rArray(2) '유선 전화번호에 대한 입력 컨트롤에 내용을 설정합니다.
        rArray = Split(rSettings.Mobile, "-", 3)
        ReDim Preserve rArray(2)
        m_CcPhoneNumber_Mobile1.Text = rArray(0) '무선 전화번호에 대한 입력 컨트롤에 내용을 설정합니다.
        m_CcPhoneNumber_Mobile2.Text = rArray(1) '무선 전화번호에 대한 입력 컨트롤에 내용을 설정합니다.
        m_CcPhoneNumber_Mobile3.Text = rArray(2) '무선 전화번호에 대한 입력 컨트롤에 내용을 설정합니다.
        m_CcTextBox_Mail.Text = rSettings.Mail '전자우편주소에 대한 컨트롤에 내용을 설정합니다.
        m_CheckBox_Capture.Checked = g_Capture
    End Sub

    Private Sub SaveSettings()
        '환경설정 정보 저장 버튼에 대한 처리를 수행합니다.
        If Not IsValidated() Then '입력 사항 중 빠진 것이 있으면 함수를 종료합니다.
            Exit Sub
        End If
        If MsgBox("환경설정 정보를 저장하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' Index 0 is unused. Items 1..19 are the fields in fixed order, and their positions decide
        ' the registry names Option01..Option38.
        Dim rSettings(19) As String
        rSettings(1) = IIf(m_RadioButton_Individual.Checked, "1", "2")
        rSettings(2) = m_CcTextBox_OrganizationName.Text.Trim
        rSettings(3) = m_CcTextBox_Name.Text.Trim
        rSettings(4) = IIf(m_RadioButton_Male.Checked, "1", "2")
        ' If no age radio is checked, the value falls back to "1".
        rSettings(5) = IIf(m_RadioButton_Ages10.Checked, "1", IIf(m_RadioButton_Ages20.Checked, "2", IIf(m_RadioButton_Ages30.Checked, "3", IIf(m_RadioButton_Ages40.Checked, "4", IIf(m_RadioButton_Ages50.Checked, "5", IIf(m_RadioButton_Ages60.Checked, "6", IIf(m_RadioButton_Ages70.Checked, "7", IIf(m_RadioButton_Ages80.Checked, "8", IIf(m_RadioButton_Ages90.Checked, "9", "1")))))))))
        ' The text depends on the current culture's date format.
        rSettings(6) = m_CcDatePicker.Value.ToString.Trim
        rSettings(7) = IIf(m_CheckBox_Mail.Checked, "1", "0")
        rSettings(8) = IIf(m_CheckBox_Sms.Checked, "1", "0")
        rSettings(9) = IIf(m_CheckBox_Letter.Checked, "1", "0")
        rSettings(10) = m_CcTextBox_Password.Text.Trim
        rSettings(11) = m_CcComboBox.SelectedIndex.ToString.Trim
        rSettings(12) = m_CcTextBox_Answer.Text.Trim
        rSettings(13) = m_CcTextBox_AddressZip.Text.Trim
        rSettings(14) = m_CcTextBox_AddressMain.Text.Trim
        rSettings(15) = m_CcTextBox_AddressSub.Text.Trim
        rSettings(16) = m_CcPhoneNumber_Phone1.Text.Trim & "-" & m_CcPhoneNumber_Phone2.Text.Trim & "-" & m_CcPhoneNumber_Phone3.Text.Trim
        rSettings(17) = m_CcPhoneNumber_Mobile1.Text.Trim & "-" & m_CcPhoneNumber_Mobile2.Text.Trim & "-" & m_CcPhoneNumber_Mobile3.Text.Trim
        rSettings(18) = m_CcTextBox_Mail.Text.Trim
        ' The Boolean is stored as the string "True" or "False".
        rSettings(19) = m_CheckBox_Capture.Checked
        g_Capture = m_CheckBox_Capture.Checked
        ' There are 39 slots and slot 0 is unused. Slots 1..19 hold each value encrypted once, and
        ' slots 20..38 hold the same value encrypted a second time.
        Dim rSavingStrings(((rSettings.Count() - 1) * 2)) As String
        Dim rResult As Boolean
        For rIndex As Integer = 1 To rSettings.Count() - 1
            ' Empty fields become a single space, so no slot is passed empty to SecureEncrypt.
            If rSettings(rIndex).Length = 0 Then '항목 별 내용이 없으면 빈 공백을 추가합니다.
                rSettings(rIndex) = " "
            End If
            rResult = SecureEncrypt(g_def_SecureKey, rSettings(rIndex), rSavingStrings(rIndex))
            ' Any encryption failure leaves before the registry is touched. Nothing is written,
            ' and the form stays open with no message.
            If rResult = False Then
                Exit Sub
            End If
            ' The already-encrypted text is encrypted again and stored 19 slots later.
            rResult = SecureEncrypt(g_def_SecureKey, rSavingStrings(rIndex), rSavingStrings(rIndex + (rSettings.Count() - 1)))
            If rResult = False Then
                Exit Sub
            End If
        Next
        Dim rRegistryKey As Microsoft.Win32.RegistryKey
        ' The key is opened writable and created only when it does not exist yet.
        rRegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey, True)
        If rRegistryKey Is Nothing Then
            rRegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        End If
        For rIndex As Integer = 1 To rSavingStrings.Count() - 1
            ' StrDup gives "00", so the names run Option01 to Option38.
            Call rRegistryKey.SetValue("Option" & Format(rIndex, StrDup(2, "0")), rSavingStrings(rIndex), Microsoft.Win32.RegistryValueKind.String)
        Next
        rRegistryKey.Close()
        ' The password is applied only after every registry value has been written.
        SetPassword(m_CcTextBox_Password.Text.Trim)
        MsgBox("환경설정 정보가 저장되었습니다.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Function IsValidated() As Boolean
        '등록 내용에 대한 유효성 검증을 수행합니다.
        '유효성 검증에 통과하면 True, 그렇지 않으면 False를 반환합니다.
        If Not (m_RadioButton_Individual.Checked Or m_RadioButton_Organization.Checked) Then
            ' Individual is checked by default, so this silent exit is reached only if neither
            ' radio is checked.
            Return False
        End If
        If (m_RadioButton_Organization.Checked And m_CcTextBox_OrganizationName.Text.Length = 0) Then
            MsgBox("단체명을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_OrganizationName.Focus()
            Return False
        End If
        If m_CcTextBox_Name.Text.Length = 0 Then
            MsgBox("이름을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Name.Focus()
            Return False
        End If
        If Not (m_RadioButton_Male.Checked Or m_RadioButton_Female.Checked) Then
            MsgBox("성별을 입력하세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        If m_CcTextBox_Password.Text.Trim.Length = 0 Then
            MsgBox("비밀번호를 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Password.Focus()
            Return False
        End If
        If m_CcTextBox_PasswordCheck.Text.Length = 0 Then
            MsgBox("비밀번호 확인을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_PasswordCheck.Focus()
            Return False
        End If
        ' The comparison uses untrimmed text, but the saved password is trimmed.
        If m_CcTextBox_Password.Text <> m_CcTextBox_PasswordCheck.Text Then
            MsgBox("비밀번호와 비밀번호 확인이 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Password.Focus()
            Return False
        End If
        ' Passwords shorter than six characters, without their outer spaces, are rejected.
        If m_CcTextBox_Password.Text.Trim.Length < g_def_MinimumPasswordLength Then
            MsgBox("비밀번호는 최소 8자 이상으로 설정해야 합니다.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Password.Focus()
            Return False
        End If
        If m_CcComboBox.SelectedIndex < 0 Then
            MsgBox("비밀번호 힌트를 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcComboBox.Focus()
            Return False
        End If
        If m_CcTextBox_Answer.Text.Length = 0 Then
            MsgBox("힌트의 답을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Answer.Focus()
            Return False
        End If
        ' Letter notification needs all three address parts. Focus goes to the detail field
        ' because the other two come from the finder.
        If m_CheckBox_Letter.Checked And (m_CcTextBox_AddressZip.Text.Length = 0 Or m_CcTextBox_AddressMain.Text.Length = 0 Or m_CcTextBox_AddressSub.Text.Length = 0) Then
            MsgBox("주소를 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_AddressSub.Focus()
            Return False
        End If
        ' SMS needs all three mobile parts to be non-empty.
        If m_CheckBox_Sms.Checked And (m_CcPhoneNumber_Mobile1.Text.Length = 0 Or m_CcPhoneNumber_Mobile2.Text.Length = 0 Or m_CcPhoneNumber_Mobile3.Text.Length = 0) Then
            MsgBox("휴대전화번호를 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcPhoneNumber_Mobile1.Focus()
            Return False
        End If
        If m_CheckBox_Mail.Checked And m_CcTextBox_Mail.Text.Length = 0 Then
            MsgBox("전자우편주소를 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Mail.Focus()
            Return False
        End If
        ' Having no notification method is allowed once the user answers Yes.
        If Not (m_CheckBox_Mail.Checked Or m_CheckBox_Sms.Checked Or m_CheckBox_Letter.Checked) Then
            If MsgBox("결과통보 방법을 선택하지 않았습니다." & vbCrLf & "결과를 알려드리지 않습니다. 계속하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub CheckReply()
        '통보 방법 설정에 따라 컨트롤 상태를 설정합니다.
        If m_CheckBox_Mail.Checked Then
            ' Labels turn black for fields that the checked notification methods make required.
            Label16.ForeColor = System.Drawing.Color.Black
        Else
            Label16.ForeColor = System.Drawing.Color.Gray
        End If
        If m_CheckBox_Sms.Checked Then
            Label15.ForeColor = System.Drawing.Color.Black
        Else
            Label15.ForeColor = System.Drawing.Color.Gray
        End If
        If m_CheckBox_Letter.Checked Then
            Label11.ForeColor = System.Drawing.Color.Black
            Label12.ForeColor = System.Drawing.Color.Black
            Label13.ForeColor = System.Drawing.Color.Black
        Else
            Label11.ForeColor = System.Drawing.Color.Gray
            Label12.ForeColor = System.Drawing.Color.Gray
            Label13.ForeColor = System.Drawing.Color.Gray
        End If
    End Sub
End Class
