<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationStart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationStart))
        Me.m_Button = New System.Windows.Forms.Button()
        Me.m_Label_About = New System.Windows.Forms.Label()
        Me.m_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'm_Button
        '
        Me.m_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button.Location = New System.Drawing.Point(331, 142)
        Me.m_Button.Name = "m_Button"
        Me.m_Button.Size = New System.Drawing.Size(72, 24)
        Me.m_Button.TabIndex = 5
        Me.m_Button.Text = "다음"
        Me.m_Button.UseVisualStyleBackColor = True
        '
        'm_Label_About
        '
        Me.m_Label_About.BackColor = System.Drawing.Color.Transparent
        Me.m_Label_About.Location = New System.Drawing.Point(23, 100)
        Me.m_Label_About.Name = "m_Label_About"
        Me.m_Label_About.Size = New System.Drawing.Size(376, 16)
        Me.m_Label_About.TabIndex = 7
        Me.m_Label_About.Text = "불법 유해정보 민원을 설치해주셔서 감사합니다."
        '
        'm_Timer
        '
        Me.m_Timer.Interval = 5000
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(23, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(376, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "사용을 위해 본인확인 후 환경설정을 수행합니다."
        '
        'frmApplicationStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(425, 178)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.m_Button)
        Me.Controls.Add(Me.m_Label_About)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "불법 유해정보 민원 설정"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_Button As System.Windows.Forms.Button
    Friend WithEvents m_Label_About As System.Windows.Forms.Label
    Friend WithEvents m_Timer As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
