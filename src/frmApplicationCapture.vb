Imports System.Threading
Imports System.Windows.Automation

Partial Public Class frmApplicationCapture

#Region " Constant Variables "
    Private Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Private Const MOUSEEVENTF_LEFTUP As Integer = &H4
#End Region

#Region " Win32 API's "
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As IntPtr) As Integer
    Public Declare Function GetForegroundWindow Lib "user32" () As IntPtr

    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Public Declare Function GetWindowRect Lib "user32" (ByVal hwnd As IntPtr, ByRef lpRect As RECT) As Integer
    Public Structure RECT
        Public left As Integer
        Public top As Integer
        Public right As Integer
        Public bottom As Integer
    End Structure

    Public Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As Integer)
#End Region

#Region " Properties "
#End Region

#Region " Variables "
    Private m_Hwnd As IntPtr = 0
    Private m_Rect As RECT
    Private m_Width As Integer

    Private m_Height As Integer

    Private m_Processing As Boolean = False

#End Region

#Region " Functions "
    ''' <summary>
    ''' Stretches the overlay across every monitor. Both corner points start at (0,0), so the
    ''' primary screen's origin is always inside the area.
    ''' </summary>
    Private Sub frmApplicationCapture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim corner(1) As Point
        Dim m As Point
        Dim s As Screen

        m = New Point(0, 0)

        For Each s In System.Windows.Forms.Screen.AllScreens
            If s.Bounds.X < corner(0).X Then
                corner(0).X = s.Bounds.X
            End If

            If s.Bounds.Y < corner(0).Y Then
                corner(0).Y = s.Bounds.Y
            End If

            If s.Bounds.X + s.Bounds.Width > corner(1).X Then
                corner(1).X = s.Bounds.X + s.Bounds.Width
            End If

            If s.Bounds.Y + s.Bounds.Height > corner(1).Y Then
                corner(1).Y = s.Bounds.Y + s.Bounds.Height
            End If


            If m.X > s.Bounds.X Then
                m.X = s.Bounds.X
            End If

            If m.Y > s.Bounds.Y Then
                m.Y = s.Bounds.Y
            End If
        Next

        ' The top-left corner is never positive, so adding its absolute value gives the full span.
        ' Example: a 1920x1080 screen at (-1920,0) and a 2560x1440 screen at (0,0) give 2560 +
        ' 1920 = 4480 by 1440.
        m_Width = corner(1).X + Math.Abs(corner(0).X)
        m_Height = corner(1).Y + Math.Abs(corner(0).Y)
        Me.Location = m
        Me.Width = m_Width
        Me.Height = m_Height

        ' Blue is the transparency key, so the picture box shows the desktop through the overlay.
        m_PictureBox.BackColor = Color.Blue
        Me.TransparencyKey = Color.Blue

        m_Timer.Enabled = True
    End Sub

    ''' <summary>
    ''' DoEvents below can dispatch another click, so m_Processing stops a second pass from starting
    ''' while one is running.
    ''' </summary>
    Private Sub m_PictureBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_PictureBox.MouseClick

        If m_Processing = True Then Return

        Try
            m_Processing = True

            m_Hwnd = 0

            ' Shrinking the topmost overlay to zero size lets the synthesized click land on the
            ' window underneath. That window then becomes the foreground window.
            SetWindowPos(Me.Handle, -1, 0, 0, 0, 0, 0)
            Application.DoEvents() : Thread.Sleep(1)
            mouse_event(MOUSEEVENTF_LEFTDOWN, MousePosition.X, MousePosition.Y, 0, 0)
            Application.DoEvents()
            mouse_event(MOUSEEVENTF_LEFTUP, MousePosition.X, MousePosition.Y, 0, 0)

            Application.DoEvents() : Thread.Sleep(1)

            ' The foreground window after the click is taken as the chosen window, with one retry
            ' if none is reported yet.
            m_Hwnd = GetForegroundWindow()
            Application.DoEvents() : Thread.Sleep(1)
            If m_Hwnd = 0 Then
                m_Hwnd = GetForegroundWindow()
                Application.DoEvents() : Thread.Sleep(1)
            End If

            ' Restores the overlay to full size before it takes the foreground back, so the next
            ' right-click reaches its menu.
            SetWindowPos(Me.Handle, -1, Me.Left, Me.Top, m_Width, m_Height, 0)
            Me.TopMost = True

            Application.DoEvents() : Thread.Sleep(1)

            If Me.Handle <> GetForegroundWindow() Then
                SetForegroundWindow(Me.Handle)
                Application.DoEvents() : Thread.Sleep(1)
            End If

            SetPictureBox()

            m_Processing = False
        Catch ex As Exception
            ' Restores the overlay on failure, so it is never left at zero size.
            SetWindowPos(Me.Handle, -1, Me.Left, Me.Top, m_Width, m_Height, 0)
            Me.TopMost = True
            m_Processing = False
        End Try
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Timer.Tick
        ' One-shot timer. It either enters window-selection mode or captures the whole screen at
        ' once.
        m_Timer.Enabled = False
        If g_Capture Then
            SetWindowPos(Me.Handle, -1, Me.Left, Me.Top, m_Width, m_Height, 0)
            Me.TopMost = True
            SetPictureBox()
        Else
            m_ToolStripMenuItem_All.PerformClick()
        End If
    End Sub

    Private Sub m_ToolStripMenuItem_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_All.Click
        Dim frmApplicationPaint As New frmApplicationPaint
        ' The overlay is hidden and messages are pumped first, so its text and frame stay out of
        ' the screenshot.
        Me.Visible = False
        Application.DoEvents() : Thread.Sleep(1)
        GetScreenShot_All(frmApplicationPaint.Image)
        frmApplicationPaint.Show()
        Me.Close()
    End Sub

    Private Sub m_ToolStripMenuItem_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_Select.Click
        Dim URL As String = ""
        Dim frmApplicationPaint As New frmApplicationPaint
        Me.Visible = False
        Application.DoEvents() : Thread.Sleep(1)
        ' With no chosen window this falls back to a full-screen capture and no URL is set.
        If m_Hwnd = 0 Then
            GetScreenShot_All(frmApplicationPaint.Image)
        Else
            ' m_Rect is the rectangle read by the last SetPictureBox call.
            GetScreenShot_Select(frmApplicationPaint.Image, m_Rect.left, m_Rect.top, m_Rect.right - m_Rect.left, m_Rect.bottom - m_Rect.top)
            frmApplicationPaint.URL = GetURL()
        End If
        frmApplicationPaint.Show()

        Me.Close()
    End Sub

    Private Sub m_ToolStripMenuItem_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drawing goes through CreateGraphics, so it is not kept and a repaint erases it.
    ''' </summary>
    Private Sub SetPictureBox()
        Dim g As Graphics = m_PictureBox.CreateGraphics()
        Dim fnt As Font = New Font("굴림", 15, FontStyle.Bold)
        Dim p As Pen = New Pen(Color.Red, 5)
        m_PictureBox.BackColor = Color.Blue
        Me.TransparencyKey = Color.Blue
        Application.DoEvents()

        g.DrawString("캡쳐할 창을 선택하신 후 마우스 우측 버튼을 클릭하세요.", fnt, Brushes.Red, New Point((m_PictureBox.Width / 2) - 200, (m_PictureBox.Height / 2) - 10))


        If m_Hwnd = 0 Then Return
        ' Refreshes m_Rect, which the selected-window capture later uses.
        GetWindowRect(m_Hwnd, m_Rect)
        Application.DoEvents()
        ' The 1-pixel inset and the 4-pixel shrink keep the 5-pixel pen mostly inside the window's
        ' edges.
        g.DrawRectangle(p, m_Rect.left + 1, m_Rect.top + 1, m_Rect.right - m_Rect.left - 4, m_Rect.bottom - m_Rect.top - 4)
    End Sub

    ''' <summary>
    ''' A zero or negative size makes the Bitmap constructor throw. In that case Item becomes a 1x1
    ''' bitmap, so the caller never gets Nothing.
    ''' </summary>
    Private Function GetScreenShot_Select(ByRef Item As Image, ByVal l As Integer, ByVal t As Integer, ByVal w As Integer, ByVal h As Integer) As Boolean
        Try
            Dim bmp As New Bitmap(w, h)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(l, t, 0, 0, New Size(w, h))
            Item = bmp
            Return True
        Catch ex As Exception
            Item = New Bitmap(1, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Captures the whole area the overlay spans, through GetScreenShot_Select.
    ''' </summary>
    Private Function GetScreenShot_All(ByRef Item As Image) As Boolean
        Return GetScreenShot_Select(Item, Me.Left, Me.Top, m_Width, m_Height)
    End Function

    ''' <summary>
    ''' Only a process whose main window handle is the chosen window matches. Secondary browser
    ''' windows give an empty URL.
    ''' </summary>
    Private Function GetURL() As String
        On Error Resume Next
        Dim ps() As Process = Process.GetProcesses()
        Dim p As Process
        Dim ptrHwnd As IntPtr
        Dim processName As String
        Dim url As String

        url = ""
        For Each p In ps
            ptrHwnd = IntPtr.Zero
            ptrHwnd = p.MainWindowHandle
            If ptrHwnd = m_Hwnd Then   '활성화된 윈도우찾기
                processName = p.ProcessName.ToLower
                ' Exceptions thrown inside these lookups are absorbed by On Error Resume Next, and
                ' url is then left empty.
                If InStr(processName, "iexplore") > 0 Then
                    url = GetIEUrl(p)
                ElseIf InStr(processName, "chrome") > 0 Then
                    url = GetChromeUrl(p)
                ElseIf InStr(processName, "firefox") > 0 Then
                    url = GetFirefoxUrl(p)
                Else
                    url = ""
                End If
                Exit For
            End If
        Next

        Return url
    End Function

    Public Function GetChromeUrl(ByVal Process As System.Diagnostics.Process) As String
        If Process.MainWindowHandle = IntPtr.Zero Then Return ""

        'ControlType.Edit => 웹주소 창
        'ControlType.Document => 웹문서
        Dim element As AutomationElement = AutomationElement.FromHandle(Process.MainWindowHandle)

        Dim SearchBar As AutomationElement

        ' The first Edit descendant is taken to be the address bar.
        SearchBar = element.FindFirst(TreeScope.Descendants, New PropertyCondition(AutomationElement.ControlTypeProperty, ControlType.Edit))

        Dim vp As ValuePattern = SearchBar.GetCurrentPattern(ValuePattern.Pattern)
        Return vp.Current.Value.ToString()
    End Function

    Public Function GetIEUrl(ByVal Process As System.Diagnostics.Process) As String
        If Process.MainWindowHandle = IntPtr.Zero Then Return ""

        Dim element As AutomationElement = AutomationElement.FromHandle(Process.MainWindowHandle)
        Dim SearchBar As AutomationElement

        'ControlType.Edit => 웹주소 창
        'ControlType.Document => 웹문서
        Dim ReBarSubject As New PropertyCondition(AutomationElement.ClassNameProperty, "ReBarWindow32")
        ' The address Edit is searched only under the ReBarWindow32 toolbar child.
        Dim ReBar As AutomationElement = element.FindFirst(TreeScope.Children, ReBarSubject)

        Dim SearchSubject As New PropertyCondition(AutomationElement.ControlTypeProperty, ControlType.Edit)
        SearchBar = ReBar.FindFirst(TreeScope.Subtree, SearchSubject)

        Dim vp As ValuePattern = SearchBar.GetCurrentPattern(ValuePattern.Pattern)
        Return vp.Current.Value.ToString()
    End Function

    Public Function GetFirefoxUrl(ByVal Process As System.Diagnostics.Process) As String
        If Process.MainWindowHandle = IntPtr.Zero Then Return ""
        Dim element As AutomationElement = AutomationElement.FromHandle(Process.MainWindowHandle)
        Dim SearchBar As AutomationElement

        ' This reads the value of the Document child, not an address bar.
        SearchBar = element.FindFirst(TreeScope.Children, New PropertyCondition(AutomationElement.ControlTypeProperty, ControlType.Document))

        Dim vp As ValuePattern = SearchBar.GetCurrentPattern(ValuePattern.Pattern)
        Return vp.Current.Value.ToString()
    End Function
#End Region

End Class
