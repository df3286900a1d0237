Imports System.IO

Public Class CaptureTests
    <Fact>
    Public Sub FullScreenCaptureHandsPaintTheOverlaySizedPicture()
        RunUi(Sub()
                  g_Capture = False
                  Dim Overlay As New frmApplicationCapture()
                  Overlay.Show()
                  Dim Span As Size = Overlay.Size
                  Assert.True(WaitFor(Function() OpenForm(Of frmApplicationPaint)() IsNot Nothing))
                  Assert.Equal(Span, OpenForm(Of frmApplicationPaint)().Image.Size)
                  Assert.True(Overlay.IsDisposed)
              End Sub)
    End Sub

    Private Shared Function SelectCapture(ByVal ClickOn As Form) As frmApplicationPaint
        g_Capture = True
        Dim Overlay As New frmApplicationCapture()
        Overlay.Show()
        Assert.True(WaitFor(Function() Not Overlay.m_Timer.Enabled))
        If ClickOn IsNot Nothing Then
            Cursor.Position = New Point(ClickOn.Left + ClickOn.Width \ 2, ClickOn.Top + ClickOn.Height \ 2)
            Raise(Overlay.m_PictureBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, Cursor.Position.X, Cursor.Position.Y, 0))
        End If
        Overlay.m_ToolStripMenuItem_Select.PerformClick()
        Assert.True(Overlay.IsDisposed)
        Return OpenForm(Of frmApplicationPaint)()
    End Function

    <Fact>
    Public Sub SelectedWindowCaptureTakesThatWindowsRectangle()
        RunUi(Sub()
                  Dim Other As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(120, 90), .Size = New Size(320, 200), .BackColor = Color.Green}
                  Other.Show()
                  Application.DoEvents()
                  Dim Preview As frmApplicationPaint = SelectCapture(Other)
                  Assert.Equal(Other.ClientSize, Preview.Image.Size) ' no window manager here: the top-level X window is the client area
                  Assert.Equal(Color.Green.ToArgb(), CType(Preview.Image, Bitmap).GetPixel(160, 100).ToArgb())
                  Assert.Equal("신고(&R)", Preview.m_Button_Ok.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub SelectedCaptureWithoutAChosenWindowTakesTheWholeScreen()
        RunUi(Sub()
                  Dim Preview As frmApplicationPaint = SelectCapture(Nothing)
                  Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Preview.Image.Size)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportFromThePreviewSavesThePictureAndOpensTheReportWithIt()
        RunUi(Sub()
                  StoreProfile(ValidProfile())
                  Dim Preview As New frmApplicationPaint With {.Image = New Bitmap(200, 100)}
                  Preview.Show()
                  Preview.m_TrackBar.Value = 100
                  Raise(Preview.m_TrackBar, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                  Assert.Equal(New Size(200, 100), Preview.Size)
                  Preview.m_Button_Ok.PerformClick()
                  Dim Report As frmApplicationReport = OpenForm(Of frmApplicationReport)()
                  Dim Saved As String = Report.m_ListView.Items(0).Text
                  Assert.StartsWith(Path.Combine(Path.GetTempPath(), "IBB-"), Saved)
                  Assert.Equal(New Size(200, 100), Image.FromFile(Saved).Size)
                  Assert.True(Preview.IsDisposed)

                  Dim Cancelled As New frmApplicationPaint With {.Image = New Bitmap(20, 10)}
                  Cancelled.Show()
                  Cancelled.m_Button_Cancel.PerformClick()
                  Assert.True(Cancelled.IsDisposed)
                  Assert.Single(Application.OpenForms.OfType(Of frmApplicationReport))
              End Sub)
    End Sub
End Class
