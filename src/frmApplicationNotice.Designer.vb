<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationNotice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationNotice))
        Me.m_TextBox = New System.Windows.Forms.TextBox
        Me.m_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'm_TextBox
        '
        Me.m_TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.m_TextBox.Location = New System.Drawing.Point(9, 8)
        Me.m_TextBox.Multiline = True
        Me.m_TextBox.Name = "m_TextBox"
        Me.m_TextBox.ReadOnly = True
        Me.m_TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.m_TextBox.Size = New System.Drawing.Size(376, 320)
        Me.m_TextBox.TabIndex = 1
        '
        'm_Button
        '
        Me.m_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button.Location = New System.Drawing.Point(313, 336)
        Me.m_Button.Name = "m_Button"
        Me.m_Button.Size = New System.Drawing.Size(72, 24)
        Me.m_Button.TabIndex = 0
        Me.m_Button.Text = "확인"
        Me.m_Button.UseVisualStyleBackColor = True
        '
        'frmApplicationNotice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.m_Button
        Me.ClientSize = New System.Drawing.Size(394, 368)
        Me.Controls.Add(Me.m_TextBox)
        Me.Controls.Add(Me.m_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationNotice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "공지사항"
        Me.ResumeLayout(False)
        Me.PerformLayout

    End Sub
    Friend WithEvents m_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents m_Button As System.Windows.Forms.Button
End Class
