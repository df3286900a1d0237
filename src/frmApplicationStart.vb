''' <summary>
''' Chains two modal dialogs from one button click, opening the second form only after the first one
''' closes.
''' </summary>
Public Class frmApplicationStart
    Private Sub m_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button.Click
        Dim _WinForm As Form = New SeldaNor.frmApplicationRealNameVerification

        ' Options open only after real-name verification returns OK.
        If _WinForm.ShowDialog() = DialogResult.OK Then
            ' Reuses the same variable, and the options form's dialog result is ignored.
            _WinForm = New SeldaNor.frmApplicationOption
            _WinForm.ShowDialog()
        End If

    End Sub
End Class
