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
End Class
