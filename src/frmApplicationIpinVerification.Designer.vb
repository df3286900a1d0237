<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationIpinVerification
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
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationIpinVerification))
        Me.m_WebBrowser = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'm_WebBrowser
        '
        Me.m_WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_WebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.m_WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.m_WebBrowser.Name = "m_WebBrowser"
        Me.m_WebBrowser.Size = New System.Drawing.Size(445, 500)
        Me.m_WebBrowser.TabIndex = 0
        '
        'frmApplicationIpinVerification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 500)
        Me.Controls.Add(Me.m_WebBrowser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationIpinVerification"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "아이핀 인증"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_WebBrowser As System.Windows.Forms.WebBrowser
End Class
