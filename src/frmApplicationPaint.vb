Imports System.IO
''' <summary>
''' Previews a captured screen image scaled by the track bar. In report mode, OK saves the image and
''' opens a new report with it attached; in confirm mode, OK only closes.
''' </summary>
Public Class frmApplicationPaint

    Private m_URL As String = ""
    ''' <summary>
    ''' False means report mode and True means confirm-only mode. Load reads this, so set it before
    ''' the form is shown.
    ''' </summary>
    Private m_Mode As Boolean = False

    '----------------------------------------------------------------------------------
    ' 기    능 : Form Load 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub frmApplicationPaint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------------
        ' 폼의 크기를 조절한다.
        SetFormSize()

        ' The caption is fixed at load, so changing Mode after Show does not relabel the button.
        If m_Mode = True Then
            m_Button_Ok.Text = "확인(&R)"
        Else
            m_Button_Ok.Text = "신고(&R)"
        End If
    End Sub


    '----------------------------------------------------------------------------------
    ' 기    능 : [확인] 버튼 클릭 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub m_Button_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Ok.Click
        '민원 모드 인 경우
        If m_Mode = False Then

            '------------------------------------------------------------------------------
            ' 화면을 임시폴더에 저장한다.
            Dim objForm As frmApplicationReport, sImageFile As String, m_arrFilePath(0) As String

            '화면캡쳐 후 첨부하기
            sImageFile = Path.GetTempPath & "IBB-" & Format(Now, "yyyyMMddHHmmss") & ".jpg"
            ' Image must be set before this point. The file name has one-second resolution, so two
            ' saves in the same second write to the same path.
            m_PictureBox.Image.Save(sImageFile, System.Drawing.Imaging.ImageFormat.Jpeg)

            If sImageFile.Length <> 0 Then
                '------------------------------------------------------------------------------
                ' 화면저장 파일을 첨부한 후 신고하기 폼으로 이동
                objForm = New frmApplicationReport
                ' The report form receives a one-element array holding the saved file and the URL
                ' given to this form.
                m_arrFilePath(0) = sImageFile
                objForm.Item = m_arrFilePath
                objForm.URL = m_URL
                ' Show is modeless, so the report form stays open after this dialog closes below.
                objForm.Show()
                objForm.BringToFront()
            End If
        End If

        '------------------------------------------------------------------------------
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' OK is returned in both modes, whether or not a report form was opened.
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------------
    ' 기    능 : [취소] 버튼 클릭 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '----------------------------------------------------------------------------------
    Private Sub m_Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Cancel.Click
        '------------------------------------------------------------------------------
        ' [취소] 버튼
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------------
    ' 기    능 : [화면크기조절바] 조절 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '-------------------------------------------------------------------------------
    Private Sub m_TrackBar_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles m_TrackBar.KeyUp
        ' The form resizes only when the key or mouse is released; Scroll updates just the label.
        SetFormSize(m_TrackBar.Value)
    End Sub


    '----------------------------------------------------------------------------------
    ' 기    능 : [화면크기조절바] 조절 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '-------------------------------------------------------------------------------
    Private Sub m_TrackBar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_TrackBar.MouseUp
        SetFormSize(m_TrackBar.Value)
    End Sub


    '----------------------------------------------------------------------------------
    ' 기    능 : [화면크기조절바] 조절 이벤트 핸들러
    ' 매개변수 : (I/O) sender - 이벤트 핸들러로 전달되는 인수
    '            (I/O) e - 발생한 이벤트를 나타냄
    ' 반 환 값 : 없음
    '-------------------------------------------------------------------------------
    Private Sub m_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_TrackBar.Scroll
        '------------------------------------------------------------------------------
        ' 크기 퍼센트를 변경한다. (10 ~ 100)
        m_Label.Text = m_TrackBar.Value.ToString & "%"
    End Sub

    '----------------------------------------------------------------------------------
    ' 기    능 : 화면 이미지 (속성)
    ' 반 환 값 : 화면 이미지
    '-------------------------------------------------------------------------------
    Public Property Image() As Image
        Get
            Return m_PictureBox.Image
        End Get
        Set(ByVal Value As Image)
            ' Load calls SetFormSize, which reads Image.Size, so an image must be assigned before
            ' the form loads.
            m_PictureBox.Image = Value
        End Set
    End Property

    '----------------------------------------------------------------------------------
    ' 기    능 : 민원URL (속성)
    ' 반 환 값 : 민원URL
    '-------------------------------------------------------------------------------
    Public Property URL() As String
        Get
            Return m_URL
        End Get
        Set(ByVal Value As String)
            m_URL = Value
        End Set
    End Property

    '----------------------------------------------------------------------------------
    ' 기    능 : 화면캡쳐 or 민원신고 모드 (속성)
    ' 반 환 값 : 모드
    '-------------------------------------------------------------------------------
    Public Property Mode() As Boolean
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As Boolean)
            m_Mode = Value
        End Set
    End Property

    '----------------------------------------------------------------------------------
    ' 기    능 : 폼의 크기를 조절한다.
    ' 매개변수 : index(I/O) 크기비율
    ' 반 환 값 : 없음
    ' 비    고 : 폼의 크기를 조절한다.
    '-------------------------------------------------------------------------------
    Private Sub SetFormSize(Optional ByVal index As Integer = 50)
        ' Sizes the whole form, not just the picture, to index percent of the image, then centres
        ' it. The default of 50 matches the track bar's initial value.
        Dim mHeight As Integer, mWidth As Integer
        ' This uses the working area of the screen that holds the form's current location.
        mHeight = Screen.GetWorkingArea(Me.Location).Height
        mWidth = Screen.GetWorkingArea(Me.Location).Width

        ' "/" is floating division, so 25 / 100 gives 0.25, not 0. For example, a 1920 x 1080
        ' image at 50% gives a 960 x 540 form, and the fractional result is rounded when assigned.
        Me.Height = m_PictureBox.Image.Size.Height * (index / 100)
        Me.Width = m_PictureBox.Image.Size.Width * (index / 100)

        ' The form is clamped to the working area. For example, a 1080-high image at 100% on a
        ' 1040-high area becomes 1040.
        If Me.Height > mHeight Then
            Me.Height = mHeight
        End If

        If Me.Width > mWidth Then
            Me.Width = mWidth
        End If

        ' The form is centred in that working area. For example, a 1040-high area that starts at 40
        ' gives 40 + (1040 - 540) / 2 = 290.
        Me.Top = Screen.GetWorkingArea(Me.Location).Top + (mHeight - Me.Height) / 2
        Me.Left = Screen.GetWorkingArea(Me.Location).Left + (mWidth - Me.Width) / 2
    End Sub


End Class
