''' <summary>
''' Offers mobile or i-PIN verification and returns OK only after one of those dialogs returns OK
''' and the profile check below is settled.
''' </summary>
Public Class frmApplicationRealNameVerification

    '중계서버 응답코드 인증
    Private Const m_def_ResponseSignature As String = "TORBEVIK_IBB"
    ''' <summary>
    ''' This is True while the form is disabled for work, and it is set only through
    ''' ResetComponentStatus.
    ''' </summary>
    Private m_Processing As Boolean = False

    '----------------------------------------------------------------------------------
    ' 기    능 : Form Closing 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub frmApplicationRealNameVerification_FormClosing( _
                                ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '------------------------------------------------------------------------------
        ' 실제 사용자가 확인과 다를 경우 초기화
        If (Me.DialogResult = DialogResult.OK And CheckUserName() = False) Then

            ' "And" does not short-circuit, so CheckUserName runs on every close, including
            ' Cancel.
            If (MsgBox("환경설정 정보와 본인확인 정보가 일치하지 않습니다." & vbCrLf & _
                         "환경설정 정보를 초기화하시겠습니까?", vbQuestion + vbYesNo) = vbYes) Then

                ' Yes resets the profile and keeps the OK result.
                Call InitializeUserProfile()
            Else

                ' No turns the result into Cancel. The form still closes, but the caller sees the
                ' verification as not done.
                Me.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub


    '----------------------------------------------------------------------------------
    ' 기    능 : [확인] 버튼 클릭 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub m_Button_Ok_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles m_Button_Ok.Click
        Dim objForm As Form

        '------------------------------------------------------------------------------
        ' 휴대폰인증 폼을 띄우기
        objForm = New frmApplicationMobileVerification()

        ' Any result other than OK leaves this dialog open so the user can try the other method.
        If objForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' FormClosing compares this OK result against the profile.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        objForm.Dispose()
    End Sub

    '----------------------------------------------------------------------------------
    ' 기    능 : [IP-IN] 버튼 클릭 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub m_Button_IPIN_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles m_Button_IPIN.Click
        Dim objForm As Form

        '------------------------------------------------------------------------------
        ' 아이핀인증 폼을 띄우기
        objForm = New frmApplicationIpinVerification()

        If objForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
        objForm.Dispose()
    End Sub

    '----------------------------------------------------------------------------------
    ' 기    능 : [취소] 버튼 클릭 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub m_Button_Cancel_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles m_Button_Cancel.Click
        '------------------------------------------------------------------------------
        ' Form을 닫는다.
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------------
    ' 기    능 : 진행 수행에 따른 폼의 상태를 설정 (Enable, Disable, Busy Cursor)
    ' 매개변수 : (I/O) Enabled - True(Enable) / False(Disable)
    ' 반 환 값 : 없음
    ' 특이사항 : 폼의 상태값이 변경되는 경우 DoEvents를 사용하여 화면을 갱신한다.
    '----------------------------------------------------------------------------------
    Private Sub ResetComponentStatus(ByVal Enabled As Boolean)
        ' IIf evaluates both cursors and returns Object, which is converted to Cursor on
        ' assignment.
        Me.Cursor = IIf(Enabled, System.Windows.Forms.Cursors.Default, System.Windows.Forms.Cursors.WaitCursor)
        Me.Enabled = Enabled
        m_Processing = Not (Enabled)

        ' DoEvents repaints the form so the cursor and disabled state show before the work
        ' continues.
        Call Application.DoEvents()
    End Sub
End Class
