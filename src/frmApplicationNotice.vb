' Shows notice text that callers set through Item, in a text box, and closes when the button is
' clicked.
Imports System.Resources

Public Class frmApplicationNotice

    Private Sub frmApplicationNotice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents()
    End Sub

    Private Sub m_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button.Click
        Me.Close()
    End Sub

    Public Property Item() As String
        Get
            Return m_TextBox.Text
        End Get
        Set(ByVal Value As String)
            m_TextBox.Text = Value

            ' Moves the caret back to the start after new text is set.
            m_TextBox.SelectionStart = 0
        End Set
    End Property

End Class
