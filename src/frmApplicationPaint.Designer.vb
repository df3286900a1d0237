<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationPaint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationPaint))
        Me.m_PictureBox = New System.Windows.Forms.PictureBox
        Me.m_Button_Cancel = New System.Windows.Forms.Button
        Me.m_Button_Ok = New System.Windows.Forms.Button
        Me.m_TrackBar = New System.Windows.Forms.TrackBar
        Me.m_Label = New System.Windows.Forms.Label
        CType(Me.m_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.m_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_PictureBox
        '
        Me.m_PictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.m_PictureBox.Location = New System.Drawing.Point(12, 12)
        Me.m_PictureBox.Name = "m_PictureBox"
        Me.m_PictureBox.Size = New System.Drawing.Size(594, 405)
        Me.m_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.m_PictureBox.TabIndex = 0
        Me.m_PictureBox.TabStop = False
        '
        'm_Button_Cancel
        '
        Me.m_Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button_Cancel.Location = New System.Drawing.Point(534, 426)
        Me.m_Button_Cancel.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Cancel.Name = "m_Button_Cancel"
        Me.m_Button_Cancel.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Cancel.TabIndex = 1
        Me.m_Button_Cancel.Text = "취소(&C)"
        Me.m_Button_Cancel.UseVisualStyleBackColor = True
        '
        'm_Button_Ok
        '
        Me.m_Button_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_Button_Ok.Location = New System.Drawing.Point(450, 426)
        Me.m_Button_Ok.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Ok.Name = "m_Button_Ok"
        Me.m_Button_Ok.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Ok.TabIndex = 0
        Me.m_Button_Ok.Text = "신고(&R)"
        Me.m_Button_Ok.UseVisualStyleBackColor = True
        '
        'm_TrackBar
        '
        Me.m_TrackBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_TrackBar.LargeChange = 20
        Me.m_TrackBar.Location = New System.Drawing.Point(6, 423)
        Me.m_TrackBar.Maximum = 100
        Me.m_TrackBar.Minimum = 10
        Me.m_TrackBar.Name = "m_TrackBar"
        Me.m_TrackBar.Size = New System.Drawing.Size(151, 45)
        Me.m_TrackBar.SmallChange = 10
        Me.m_TrackBar.TabIndex = 2
        Me.m_TrackBar.TickFrequency = 10
        Me.m_TrackBar.Value = 50
        '
        'm_Label
        '
        Me.m_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_Label.AutoSize = True
        Me.m_Label.Location = New System.Drawing.Point(162, 428)
        Me.m_Label.Name = "m_Label"
        Me.m_Label.Size = New System.Drawing.Size(27, 12)
        Me.m_Label.TabIndex = 3
        Me.m_Label.Text = "50%"
        '
        'frmApplicationPaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.m_Button_Cancel
        Me.ClientSize = New System.Drawing.Size(618, 459)
        Me.Controls.Add(Me.m_Label)
        Me.Controls.Add(Me.m_TrackBar)
        Me.Controls.Add(Me.m_Button_Cancel)
        Me.Controls.Add(Me.m_Button_Ok)
        Me.Controls.Add(Me.m_PictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationPaint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "화면저장"
        CType(Me.m_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.m_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents m_Button_Ok As System.Windows.Forms.Button
    Friend WithEvents m_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents m_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents m_Label As System.Windows.Forms.Label
End Class
