<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationValidation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationValidation))
        Me.m_Button_Cancel = New System.Windows.Forms.Button
        Me.m_Button_Ok = New System.Windows.Forms.Button
        Me.m_GroupBox = New System.Windows.Forms.GroupBox
        Me.m_TextBox = New System.Windows.Forms.TextBox
        Me.m_Label = New System.Windows.Forms.Label
        Me.m_Label_Line2 = New System.Windows.Forms.Label
        Me.m_Label_Line1 = New System.Windows.Forms.Label
        Me.m_Button_Initialize = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'm_Button_Cancel
        '
        Me.m_Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button_Cancel.Location = New System.Drawing.Point(313, 131)
        Me.m_Button_Cancel.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Cancel.Name = "m_Button_Cancel"
        Me.m_Button_Cancel.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Cancel.TabIndex = 2
        Me.m_Button_Cancel.Text = "취소(&C)"
        Me.m_Button_Cancel.UseVisualStyleBackColor = True
        '
        'm_Button_Ok
        '
        Me.m_Button_Ok.Location = New System.Drawing.Point(233, 131)
        Me.m_Button_Ok.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Ok.Name = "m_Button_Ok"
        Me.m_Button_Ok.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Ok.TabIndex = 1
        Me.m_Button_Ok.Text = "확인(&O)"
        Me.m_Button_Ok.UseVisualStyleBackColor = True
        '
        'm_GroupBox
        '
        Me.m_GroupBox.Location = New System.Drawing.Point(9, 83)
        Me.m_GroupBox.Margin = New System.Windows.Forms.Padding(0)
        Me.m_GroupBox.Name = "m_GroupBox"
        Me.m_GroupBox.Padding = New System.Windows.Forms.Padding(0)
        Me.m_GroupBox.Size = New System.Drawing.Size(376, 2)
        Me.m_GroupBox.TabIndex = 11
        Me.m_GroupBox.TabStop = False
        '
        'm_TextBox
        '
        Me.m_TextBox.Location = New System.Drawing.Point(73, 98)
        Me.m_TextBox.MaxLength = 32
        Me.m_TextBox.Name = "m_TextBox"
        Me.m_TextBox.Size = New System.Drawing.Size(312, 21)
        Me.m_TextBox.TabIndex = 0
        Me.m_TextBox.UseSystemPasswordChar = True
        '
        'm_Label
        '
        Me.m_Label.AutoSize = True
        Me.m_Label.Location = New System.Drawing.Point(9, 102)
        Me.m_Label.Name = "m_Label"
        Me.m_Label.Size = New System.Drawing.Size(61, 12)
        Me.m_Label.TabIndex = 12
        Me.m_Label.Text = "비밀번호 :"
        '
        'm_Label_Line2
        '
        Me.m_Label_Line2.Location = New System.Drawing.Point(9, 43)
        Me.m_Label_Line2.Name = "m_Label_Line2"
        Me.m_Label_Line2.Size = New System.Drawing.Size(376, 32)
        Me.m_Label_Line2.TabIndex = 9
        Me.m_Label_Line2.Text = "사용자 인증과정에서 사용되는 비밀번호는 불법 유해정보 민원을 처음으로 실행하셨을 때 설정한 비밀번" & _
            "호입니다."
        '
        'm_Label_Line1
        '
        Me.m_Label_Line1.Location = New System.Drawing.Point(9, 8)
        Me.m_Label_Line1.Name = "m_Label_Line1"
        Me.m_Label_Line1.Size = New System.Drawing.Size(376, 32)
        Me.m_Label_Line1.TabIndex = 8
        Me.m_Label_Line1.Text = "개인정보보호를 위하여 환경설정에 접근하실 경우에는 사용자 인증과정을 거치게 됩니다." & _
            ""
        '
        'm_Button_Initialize
        '
        Me.m_Button_Initialize.Location = New System.Drawing.Point(11, 131)
        Me.m_Button_Initialize.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Initialize.Name = "m_Button_Initialize"
        Me.m_Button_Initialize.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Initialize.TabIndex = 13
        Me.m_Button_Initialize.Text = "초기화(&I)"
        Me.m_Button_Initialize.UseVisualStyleBackColor = True
        '
        'frmApplicationValidation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.m_Button_Cancel
        Me.ClientSize = New System.Drawing.Size(394, 167)
        Me.Controls.Add(Me.m_Button_Initialize)
        Me.Controls.Add(Me.m_Button_Cancel)
        Me.Controls.Add(Me.m_Button_Ok)
        Me.Controls.Add(Me.m_GroupBox)
        Me.Controls.Add(Me.m_TextBox)
        Me.Controls.Add(Me.m_Label)
        Me.Controls.Add(Me.m_Label_Line2)
        Me.Controls.Add(Me.m_Label_Line1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationValidation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "사용자 인증"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents m_Button_Ok As System.Windows.Forms.Button
    Friend WithEvents m_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents m_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents m_Label As System.Windows.Forms.Label
    Friend WithEvents m_Label_Line2 As System.Windows.Forms.Label
    Friend WithEvents m_Label_Line1 As System.Windows.Forms.Label
    Friend WithEvents m_Button_Initialize As System.Windows.Forms.Button
End Class
