<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationMain))
        Me.m_NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.m_ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m_ToolStripMenuItem_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Capture = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ToolStripMenuItem_Option = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ToolStripMenuItem_Web = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ToolStripMenuItem_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ToolStripMenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ToolStripMenuItem_Result = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'm_NotifyIcon
        '
        Me.m_NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.m_NotifyIcon.BalloonTipText = "불법·유해정보신고 관련 작업을 여기서 하실 수 있습니다."
        Me.m_NotifyIcon.BalloonTipTitle = "불법 유해정보 민원"
        Me.m_NotifyIcon.ContextMenuStrip = Me.m_ContextMenuStrip
        Me.m_NotifyIcon.Icon = CType(resources.GetObject("m_NotifyIcon.Icon"), System.Drawing.Icon)
        Me.m_NotifyIcon.Text = "불법 유해정보 민원"
        Me.m_NotifyIcon.Visible = True
        '
        'm_ContextMenuStrip
        '
        Me.m_ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_ToolStripMenuItem_Report, Me.m_ToolStripMenuItem_Capture, Me.m_ToolStripMenuItem_Separator1, Me.m_ToolStripMenuItem_Option, Me.ToolStripSeparator1, Me.m_ToolStripMenuItem_Result, Me.m_ToolStripMenuItem_Separator2, Me.m_ToolStripMenuItem_Web, Me.m_ToolStripMenuItem_Help, Me.m_ToolStripMenuItem_Separator3, Me.m_ToolStripMenuItem_About, Me.m_ToolStripMenuItem_Separator4, Me.m_ToolStripMenuItem_Exit})
        Me.m_ContextMenuStrip.Name = "m_ContextMenuStrip"
        Me.m_ContextMenuStrip.Size = New System.Drawing.Size(263, 232)
        '
        'm_ToolStripMenuItem_Report
        '
        Me.m_ToolStripMenuItem_Report.Image = CType(resources.GetObject("m_ToolStripMenuItem_Report.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_Report.Name = "m_ToolStripMenuItem_Report"
        Me.m_ToolStripMenuItem_Report.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Report.Text = "신고(&R)..."
        '
        'm_ToolStripMenuItem_Capture
        '
        Me.m_ToolStripMenuItem_Capture.Image = CType(resources.GetObject("m_ToolStripMenuItem_Capture.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_Capture.Name = "m_ToolStripMenuItem_Capture"
        Me.m_ToolStripMenuItem_Capture.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Capture.Text = "화면저장 && 신고(&C)..."
        '
        'm_ToolStripMenuItem_Separator1
        '
        Me.m_ToolStripMenuItem_Separator1.Name = "m_ToolStripMenuItem_Separator1"
        Me.m_ToolStripMenuItem_Separator1.Size = New System.Drawing.Size(259, 6)
        '
        'm_ToolStripMenuItem_Option
        '
        Me.m_ToolStripMenuItem_Option.Image = CType(resources.GetObject("m_ToolStripMenuItem_Option.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_Option.Name = "m_ToolStripMenuItem_Option"
        Me.m_ToolStripMenuItem_Option.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Option.Text = "환경설정(&O)..."
        '
        'm_ToolStripMenuItem_Separator2
        '
        Me.m_ToolStripMenuItem_Separator2.Name = "m_ToolStripMenuItem_Separator2"
        Me.m_ToolStripMenuItem_Separator2.Size = New System.Drawing.Size(259, 6)
        '
        'm_ToolStripMenuItem_Web
        '
        Me.m_ToolStripMenuItem_Web.Image = CType(resources.GetObject("m_ToolStripMenuItem_Web.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_Web.Name = "m_ToolStripMenuItem_Web"
        Me.m_ToolStripMenuItem_Web.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Web.Text = "jalvodex 홈페이지(&W)..."
        '
        'm_ToolStripMenuItem_Help
        '
        Me.m_ToolStripMenuItem_Help.Image = CType(resources.GetObject("m_ToolStripMenuItem_Help.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_Help.Name = "m_ToolStripMenuItem_Help"
        Me.m_ToolStripMenuItem_Help.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Help.Text = "불법 유해정보 민원 도움말(&H)..."
        '
        'm_ToolStripMenuItem_Separator3
        '
        Me.m_ToolStripMenuItem_Separator3.Name = "m_ToolStripMenuItem_Separator3"
        Me.m_ToolStripMenuItem_Separator3.Size = New System.Drawing.Size(259, 6)
        '
        'm_ToolStripMenuItem_About
        '
        Me.m_ToolStripMenuItem_About.Image = CType(resources.GetObject("m_ToolStripMenuItem_About.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_About.Name = "m_ToolStripMenuItem_About"
        Me.m_ToolStripMenuItem_About.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_About.Text = "불법 유해정보 민원은(&A)..."
        '
        'm_ToolStripMenuItem_Separator4
        '
        Me.m_ToolStripMenuItem_Separator4.Name = "m_ToolStripMenuItem_Separator4"
        Me.m_ToolStripMenuItem_Separator4.Size = New System.Drawing.Size(259, 6)
        '
        'm_ToolStripMenuItem_Exit
        '
        Me.m_ToolStripMenuItem_Exit.Name = "m_ToolStripMenuItem_Exit"
        Me.m_ToolStripMenuItem_Exit.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Exit.Text = "끝내기(&X)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(259, 6)
        '
        'm_ToolStripMenuItem_Result
        '
        Me.m_ToolStripMenuItem_Result.Image = CType(resources.GetObject("m_ToolStripMenuItem_Result.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_Result.Name = "m_ToolStripMenuItem_Result"
        Me.m_ToolStripMenuItem_Result.Size = New System.Drawing.Size(262, 22)
        Me.m_ToolStripMenuItem_Result.Text = "신고 결과조회(&I)..."
        '
        'frmApplicationMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(128, 98)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmApplicationMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "불법 유해정보 민원"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.m_ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents m_NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents m_ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m_ToolStripMenuItem_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Capture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_ToolStripMenuItem_Option As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_ToolStripMenuItem_Web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_ToolStripMenuItem_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_ToolStripMenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_ToolStripMenuItem_Result As System.Windows.Forms.ToolStripMenuItem

End Class
