<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationCapture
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
        Me.components = New System.ComponentModel.Container
        Me.m_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.m_PictureBox = New System.Windows.Forms.PictureBox
        Me.m_ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m_ToolStripMenuItem_All = New System.Windows.Forms.ToolStripMenuItem
        Me.m_ToolStripMenuItem_Select = New System.Windows.Forms.ToolStripMenuItem
        Me.m_ToolStripMenuItem_Cancel = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.m_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.m_ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'm_Timer
        '
        '
        'm_PictureBox
        '
        Me.m_PictureBox.BackColor = System.Drawing.Color.Blue
        Me.m_PictureBox.ContextMenuStrip = Me.m_ContextMenuStrip
        Me.m_PictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.m_PictureBox.Name = "m_PictureBox"
        Me.m_PictureBox.Size = New System.Drawing.Size(147, 129)
        Me.m_PictureBox.TabIndex = 0
        Me.m_PictureBox.TabStop = False
        '
        'm_ContextMenuStrip
        '
        Me.m_ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_ToolStripMenuItem_All, Me.m_ToolStripMenuItem_Select, Me.m_ToolStripMenuItem_Cancel})
        Me.m_ContextMenuStrip.Name = "ContextMenuStrip1"
        Me.m_ContextMenuStrip.Size = New System.Drawing.Size(151, 70)
        '
        'm_ToolStripMenuItem_All
        '
        Me.m_ToolStripMenuItem_All.Name = "m_ToolStripMenuItem_All"
        Me.m_ToolStripMenuItem_All.Size = New System.Drawing.Size(150, 22)
        Me.m_ToolStripMenuItem_All.Text = "전체화면 캡쳐"
        '
        'm_ToolStripMenuItem_Select
        '
        Me.m_ToolStripMenuItem_Select.Name = "m_ToolStripMenuItem_Select"
        Me.m_ToolStripMenuItem_Select.Size = New System.Drawing.Size(150, 22)
        Me.m_ToolStripMenuItem_Select.Text = "선택화면 캡쳐"
        '
        'm_ToolStripMenuItem_Cancel
        '
        Me.m_ToolStripMenuItem_Cancel.Name = "m_ToolStripMenuItem_Cancel"
        Me.m_ToolStripMenuItem_Cancel.Size = New System.Drawing.Size(150, 22)
        Me.m_ToolStripMenuItem_Cancel.Text = "취소"
        '
        'frmApplicationCapture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(147, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.m_PictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmApplicationCapture"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Blue
        CType(Me.m_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.m_ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_Timer As System.Windows.Forms.Timer
    Friend WithEvents m_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents m_ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m_ToolStripMenuItem_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Select As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Cancel As System.Windows.Forms.ToolStripMenuItem
End Class
