Imports System
Imports System.Windows
Imports System.Windows.Forms

''' <summary>
''' About dialog that fills its version label when loaded and then closes either on a button click
''' or when its timer first ticks.
''' </summary>
Public Class frmApplicationAbout

    Private Sub frmApplicationAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label's designed text is the format string, with its placeholders filled in order by
        ' major, minor, build and revision.
        Me.m_Label_Version.Text = String.Format(m_Label_Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        ' Interval is 5000 ms, so the dialog closes itself five seconds after loading.
        Me.m_Timer.Enabled = True
    End Sub

    Private Sub m_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the dialog without any click.
    ''' </summary>
    Private Sub m_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Timer.Tick
        Me.Close()
    End Sub
End Class
