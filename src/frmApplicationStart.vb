Public Class frmApplicationStart
    Private Sub m_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button.Click
        Dim _RealnameVerify As Form = New SeldaNor.frmApplicationRealNameVerification

        ' Options open only after real-name verification returns OK.
        If _RealnameVerify.ShowDialog() = DialogResult.OK Then
            _RealnameVerify = New SeldaNor.frmApplicationOption
            _RealnameVerify.ShowDialog()
        End If

    End Sub
End Class
