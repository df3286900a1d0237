<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationAbout
    Inherits System.Windows.Forms.Form

    'Form 개체를 대체하는 폼에 대한 Dispose입니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationAbout))
        Me.m_Button = New System.Windows.Forms.Button()
        Me.m_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.m_Label_About = New System.Windows.Forms.Label()
        Me.m_Label_Version = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'm_Button
        '
        Me.m_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button.Location = New System.Drawing.Point(274, 445)
        Me.m_Button.Name = "m_Button"
        Me.m_Button.Size = New System.Drawing.Size(72, 24)
        Me.m_Button.TabIndex = 0
        Me.m_Button.Text = "확인"
        Me.m_Button.UseVisualStyleBackColor = True
        '
        'm_Timer
        '
        Me.m_Timer.Interval = 5000
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(3, 404)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(355, 28)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "개발·배포하는 신고전용 소프트웨어입니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(3, 378)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(355, 28)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "이를 효과적으로 접수·처리하기 위하여 jalvodex에서"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_Label_About
        '
        Me.m_Label_About.BackColor = System.Drawing.Color.Transparent
        Me.m_Label_About.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.m_Label_About.Location = New System.Drawing.Point(3, 352)
        Me.m_Label_About.Name = "m_Label_About"
        Me.m_Label_About.Size = New System.Drawing.Size(355, 28)
        Me.m_Label_About.TabIndex = 10
        Me.m_Label_About.Text = "'불법 유해정보 민원'은 이용자의 불건전정보 신고를 촉진하고,"
        Me.m_Label_About.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_Label_Version
        '
        Me.m_Label_Version.BackColor = System.Drawing.Color.Transparent
        Me.m_Label_Version.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.m_Label_Version.Location = New System.Drawing.Point(12, 73)
        Me.m_Label_Version.Name = "m_Label_Version"
        Me.m_Label_Version.Size = New System.Drawing.Size(305, 21)
        Me.m_Label_Version.TabIndex = 8
        Me.m_Label_Version.Text = "버전 : {0}.{1}.{2}.{3}"
        Me.m_Label_Version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmApplicationAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.m_Button
        Me.ClientSize = New System.Drawing.Size(360, 483)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.m_Label_About)
        Me.Controls.Add(Me.m_Label_Version)
        Me.Controls.Add(Me.m_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "불법 유해정보 민원은"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_Button As System.Windows.Forms.Button
    Friend WithEvents m_Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_Label_About As System.Windows.Forms.Label
    Friend WithEvents m_Label_Version As System.Windows.Forms.Label
End Class
