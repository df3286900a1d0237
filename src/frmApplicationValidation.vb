''' <summary>
''' Prompts for a password and closes with DialogResult.OK only when IsValidPassword accepts the
''' trimmed entry, with the OK button and Enter in the text box both going through ValidateItem.
''' After a Yes confirmation, the reset button calls InitializeUserProfile, closes the form and ends
''' the whole application. The Item property holds the text of the prompt label.
''' </summary>
Public Class frmApplicationValidation

    Private Sub frmApplicationValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub m_Button_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Ok.Click
        ValidateItem()
    End Sub

    Private Sub m_Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub m_Button_Initialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Initialize.Click
        ' Only a Yes answer resets, and the End after Close stops the process, so the caller never
        ' resumes with the cleared profile.
        If MsgBox("환경설정 초기화 작업은 저장된 모든 개인정보 및 비밀번호를 삭제합니다." & ControlChars.NewLine & _
                  "환경설정 정보를 초기화하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            InitializeUserProfile()
            MsgBox("환경설정 정보가 초기화되었습니다." & ControlChars.NewLine & _
                   "비밀번호 및 개인정보를 다시 설정하신 후 사용하시기 바랍니다.", MsgBoxStyle.Exclamation)
            Me.Close()
            End
        Else
            Exit Sub
        End If
    End Sub

    Private Sub m_TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles m_TextBox.KeyPress
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub

        ' Marking the key handled keeps the Enter character from reaching the text box before
        ' validation runs.
        e.Handled = True
        ValidateItem()
    End Sub

    Private Sub m_TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_TextBox.LostFocus
        m_TextBox.Text = m_TextBox.Text.Trim
    End Sub

    Property Item() As String
        Get
            Return m_Label_Line1.Text
        End Get
        Set(ByVal sItem As String)
            m_Label_Line1.Text = sItem
        End Set
    End Property

    Private Sub ValidateItem()
        ' Blank or whitespace-only input is ignored silently, and the form stays open.
        If m_TextBox.Text.Trim.Length = 0 Then Exit Sub                        'Invalid Entry

        If IsValidPassword(m_TextBox.Text.Trim) = False Then
            MsgBox("사용자 인증에 실패하였습니다.", MsgBoxStyle.Exclamation)
            ' On failure the form stays open with the entered text kept, and focus returns to the
            ' box for another try.
            m_TextBox.Focus()
            Exit Sub
        Else
            ' A ShowDialog caller can tell success from Cancel by this result, because Cancel
            ' closes without setting it.
            Me.DialogResult = DialogResult.OK                   'Return to the parent form.
            Me.Close()
        End If
    End Sub
End Class
