<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationSplash
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationSplash))
        Me.m_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.m_Label_Copyright = New System.Windows.Forms.Label()
        Me.m_Label_Version = New System.Windows.Forms.Label()
        Me.m_Label_About = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'm_Timer
        '
        Me.m_Timer.Interval = 2000
        '
        'm_Label_Copyright
        '
        Me.m_Label_Copyright.BackColor = System.Drawing.Color.Transparent
        Me.m_Label_Copyright.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.m_Label_Copyright.Location = New System.Drawing.Point(5, 470)
        Me.m_Label_Copyright.Name = "m_Label_Copyright"
        Me.m_Label_Copyright.Size = New System.Drawing.Size(353, 17)
        Me.m_Label_Copyright.TabIndex = 3
        Me.m_Label_Copyright.Text = "Copyright © BRADARO. All Rights Reserved."
        Me.m_Label_Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_Label_Version
        '
        Me.m_Label_Version.BackColor = System.Drawing.Color.Transparent
        Me.m_Label_Version.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.m_Label_Version.Location = New System.Drawing.Point(12, 78)
        Me.m_Label_Version.Name = "m_Label_Version"
        Me.m_Label_Version.Size = New System.Drawing.Size(305, 21)
        Me.m_Label_Version.TabIndex = 2
        Me.m_Label_Version.Text = "버전 : {0}.{1}.{2}.{3}"
        Me.m_Label_Version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'm_Label_About
        '
        Me.m_Label_About.BackColor = System.Drawing.Color.Transparent
        Me.m_Label_About.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.m_Label_About.Location = New System.Drawing.Point(3, 361)
        Me.m_Label_About.Name = "m_Label_About"
        Me.m_Label_About.Size = New System.Drawing.Size(355, 28)
        Me.m_Label_About.TabIndex = 5
        Me.m_Label_About.Text = "'불법 유해정보 민원'은 이용자의 불건전정보 신고를 촉진하고,"
        Me.m_Label_About.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(3, 389)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(355, 28)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "이를 효과적으로 접수·처리하기 위하여 jalvodex에서"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(3, 417)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(355, 28)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "개발·배포하는 신고전용 소프트웨어입니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmApplicationSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(361, 542)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.m_Label_About)
        Me.Controls.Add(Me.m_Label_Copyright)
        Me.Controls.Add(Me.m_Label_Version)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "불법 유해정보 민원"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_Timer As System.Windows.Forms.Timer
    Friend WithEvents m_Label_Copyright As System.Windows.Forms.Label
    Friend WithEvents m_Label_Version As System.Windows.Forms.Label
    Friend WithEvents m_Label_About As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
