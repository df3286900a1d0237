<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationReport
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
    '코드 편집기를 사용하여 수정하지는 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationReport))
        Me.m_StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.m_ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.m_TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.m_LinkLabel_Capture = New System.Windows.Forms.LinkLabel()
        Me.m_ListView = New System.Windows.Forms.ListView()
        Me.m_ColumnHeader_FileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.m_Button_Cancel = New System.Windows.Forms.Button()
        Me.m_CcTextBox_Url = New System.Windows.Forms.TextBox()
        Me.m_CcTextBox_Title = New System.Windows.Forms.TextBox()
        Me.m_CcTextBox_Contents = New System.Windows.Forms.TextBox()
        Me.m_ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.m_LinkLabel_Remove = New System.Windows.Forms.LinkLabel()
        Me.m_LinkLabel_Append = New System.Windows.Forms.LinkLabel()
        Me.m_Button_Ok = New System.Windows.Forms.Button()
        Me.m_OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.m_ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.m_ToolStripMenuItem_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_DeselectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_ToolStripMenuItem_AppendItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_ToolStripMenuItem_RemoveItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_StatusStrip.SuspendLayout()
        Me.m_TableLayoutPanel.SuspendLayout()
        Me.m_ContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'm_StatusStrip
        '
        Me.m_StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_ToolStripStatusLabel})
        Me.m_StatusStrip.Location = New System.Drawing.Point(0, 497)
        Me.m_StatusStrip.Name = "m_StatusStrip"
        Me.m_StatusStrip.Size = New System.Drawing.Size(456, 22)
        Me.m_StatusStrip.TabIndex = 0
        Me.m_StatusStrip.Text = "StatusStrip1"
        '
        'm_ToolStripStatusLabel
        '
        Me.m_ToolStripStatusLabel.Name = "m_ToolStripStatusLabel"
        Me.m_ToolStripStatusLabel.Size = New System.Drawing.Size(66, 17)
        Me.m_ToolStripStatusLabel.Text = "상태 : 준비"
        '
        'm_TableLayoutPanel
        '
        Me.m_TableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.ColumnCount = 4
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.m_TableLayoutPanel.Controls.Add(Me.m_LinkLabel_Capture, 3, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_ListView, 1, 3)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label0, 0, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label1, 0, 1)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label3, 0, 3)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label2, 0, 2)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_Button_Cancel, 2, 6)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Url, 1, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Title, 1, 1)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Contents, 1, 2)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_ProgressBar, 1, 4)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_LinkLabel_Remove, 3, 5)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_LinkLabel_Append, 2, 5)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_Button_Ok, 0, 6)
        Me.m_TableLayoutPanel.Location = New System.Drawing.Point(2, 3)
        Me.m_TableLayoutPanel.Name = "m_TableLayoutPanel"
        Me.m_TableLayoutPanel.RowCount = 7
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.m_TableLayoutPanel.Size = New System.Drawing.Size(451, 491)
        Me.m_TableLayoutPanel.TabIndex = 1
        '
        'm_LinkLabel_Capture
        '
        Me.m_LinkLabel_Capture.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel_Capture.AutoSize = True
        Me.m_LinkLabel_Capture.Location = New System.Drawing.Point(422, 0)
        Me.m_LinkLabel_Capture.Margin = New System.Windows.Forms.Padding(0)
        Me.m_LinkLabel_Capture.Name = "m_LinkLabel_Capture"
        Me.m_LinkLabel_Capture.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.m_LinkLabel_Capture.Size = New System.Drawing.Size(29, 25)
        Me.m_LinkLabel_Capture.TabIndex = 1
        Me.m_LinkLabel_Capture.TabStop = True
        Me.m_LinkLabel_Capture.Text = "캡쳐"
        Me.m_LinkLabel_Capture.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_ListView
        '
        Me.m_ListView.AllowDrop = True
        Me.m_ListView.CheckBoxes = True
        Me.m_ListView.ContextMenuStrip = Me.m_ContextMenuStrip
        Me.m_ListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.m_ColumnHeader_FileName})
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_ListView, 3)
        Me.m_ListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.m_ListView.FullRowSelect = True
        Me.m_ListView.GridLines = True
        Me.m_ListView.Location = New System.Drawing.Point(78, 278)
        Me.m_ListView.MultiSelect = False
        Me.m_ListView.Name = "m_ListView"
        Me.m_ListView.Size = New System.Drawing.Size(370, 144)
        Me.m_ListView.TabIndex = 4
        Me.m_ListView.UseCompatibleStateImageBehavior = False
        Me.m_ListView.View = System.Windows.Forms.View.Details
        '
        'm_ColumnHeader_FileName
        '
        Me.m_ColumnHeader_FileName.Text = "파일명"
        Me.m_ColumnHeader_FileName.Width = 410
        '
        'Label0
        '
        Me.Label0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label0.Location = New System.Drawing.Point(3, 0)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(69, 25)
        Me.Label0.TabIndex = 15
        Me.Label0.Text = "신고 URL  :"
        Me.Label0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(3, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 25)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "신고 제목  :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(3, 275)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 30)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "증거 자료  :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(3, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 30)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "신고 내용  :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_Button_Cancel
        '
        Me.m_Button_Cancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_Button_Cancel, 2)
        Me.m_Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button_Cancel.Location = New System.Drawing.Point(379, 463)
        Me.m_Button_Cancel.Name = "m_Button_Cancel"
        Me.m_Button_Cancel.Size = New System.Drawing.Size(69, 24)
        Me.m_Button_Cancel.TabIndex = 8
        Me.m_Button_Cancel.Text = "취소(&C)"
        Me.m_Button_Cancel.UseVisualStyleBackColor = True
        '
        'm_CcTextBox_Url
        '
        Me.m_CcTextBox_Url.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_CcTextBox_Url, 2)
        Me.m_CcTextBox_Url.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.m_CcTextBox_Url.Location = New System.Drawing.Point(78, 3)
        Me.m_CcTextBox_Url.MaxLength = 512
        Me.m_CcTextBox_Url.Name = "m_CcTextBox_Url"
        Me.m_CcTextBox_Url.Size = New System.Drawing.Size(335, 21)
        Me.m_CcTextBox_Url.TabIndex = 0
        '
        'm_CcTextBox_Title
        '
        Me.m_CcTextBox_Title.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_CcTextBox_Title, 3)
        Me.m_CcTextBox_Title.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_Title.Location = New System.Drawing.Point(78, 28)
        Me.m_CcTextBox_Title.MaxLength = 256
        Me.m_CcTextBox_Title.Name = "m_CcTextBox_Title"
        Me.m_CcTextBox_Title.Size = New System.Drawing.Size(370, 21)
        Me.m_CcTextBox_Title.TabIndex = 2
        '
        'm_CcTextBox_Contents
        '
        Me.m_CcTextBox_Contents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_CcTextBox_Contents, 3)
        Me.m_CcTextBox_Contents.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_Contents.Location = New System.Drawing.Point(78, 53)
        Me.m_CcTextBox_Contents.MaxLength = 4000
        Me.m_CcTextBox_Contents.Multiline = True
        Me.m_CcTextBox_Contents.Name = "m_CcTextBox_Contents"
        Me.m_CcTextBox_Contents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.m_CcTextBox_Contents.Size = New System.Drawing.Size(370, 219)
        Me.m_CcTextBox_Contents.TabIndex = 3
        '
        'm_ProgressBar
        '
        Me.m_ProgressBar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_ProgressBar, 3)
        Me.m_ProgressBar.Location = New System.Drawing.Point(78, 428)
        Me.m_ProgressBar.Name = "m_ProgressBar"
        Me.m_ProgressBar.Size = New System.Drawing.Size(370, 9)
        Me.m_ProgressBar.TabIndex = 28
        '
        'm_LinkLabel_Remove
        '
        Me.m_LinkLabel_Remove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel_Remove.AutoSize = True
        Me.m_LinkLabel_Remove.Enabled = False
        Me.m_LinkLabel_Remove.Location = New System.Drawing.Point(422, 440)
        Me.m_LinkLabel_Remove.Margin = New System.Windows.Forms.Padding(0)
        Me.m_LinkLabel_Remove.Name = "m_LinkLabel_Remove"
        Me.m_LinkLabel_Remove.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.m_LinkLabel_Remove.Size = New System.Drawing.Size(29, 16)
        Me.m_LinkLabel_Remove.TabIndex = 6
        Me.m_LinkLabel_Remove.TabStop = True
        Me.m_LinkLabel_Remove.Text = "삭제"
        Me.m_LinkLabel_Remove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_LinkLabel_Append
        '
        Me.m_LinkLabel_Append.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel_Append.AutoSize = True
        Me.m_LinkLabel_Append.Location = New System.Drawing.Point(387, 440)
        Me.m_LinkLabel_Append.Margin = New System.Windows.Forms.Padding(0)
        Me.m_LinkLabel_Append.Name = "m_LinkLabel_Append"
        Me.m_LinkLabel_Append.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.m_LinkLabel_Append.Size = New System.Drawing.Size(29, 16)
        Me.m_LinkLabel_Append.TabIndex = 5
        Me.m_LinkLabel_Append.TabStop = True
        Me.m_LinkLabel_Append.Text = "추가"
        Me.m_LinkLabel_Append.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_Button_Ok
        '
        Me.m_Button_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_Button_Ok, 2)
        Me.m_Button_Ok.Location = New System.Drawing.Point(304, 463)
        Me.m_Button_Ok.Name = "m_Button_Ok"
        Me.m_Button_Ok.Size = New System.Drawing.Size(69, 24)
        Me.m_Button_Ok.TabIndex = 7
        Me.m_Button_Ok.Text = "등록(&A)"
        Me.m_Button_Ok.UseVisualStyleBackColor = True
        '
        'm_OpenFileDialog
        '
        Me.m_OpenFileDialog.Filter = "모든 파일 (*.*)|*.*"
        Me.m_OpenFileDialog.Multiselect = True
        '
        'm_ContextMenuStrip
        '
        Me.m_ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_ToolStripMenuItem_SelectAll, Me.m_ToolStripMenuItem_DeselectAll, Me.m_ToolStripMenuItem_Separator1, Me.m_ToolStripMenuItem_AppendItems, Me.m_ToolStripMenuItem_RemoveItems})
        Me.m_ContextMenuStrip.Name = "m_ContextMenuStrip"
        Me.m_ContextMenuStrip.Size = New System.Drawing.Size(215, 98)
        '
        'm_ToolStripMenuItem_SelectAll
        '
        Me.m_ToolStripMenuItem_SelectAll.Image = CType(resources.GetObject("m_ToolStripMenuItem_SelectAll.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_SelectAll.Name = "m_ToolStripMenuItem_SelectAll"
        Me.m_ToolStripMenuItem_SelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.m_ToolStripMenuItem_SelectAll.Size = New System.Drawing.Size(214, 22)
        Me.m_ToolStripMenuItem_SelectAll.Text = "전체 선택(&A)"
        '
        'm_ToolStripMenuItem_DeselectAll
        '
        Me.m_ToolStripMenuItem_DeselectAll.Image = CType(resources.GetObject("m_ToolStripMenuItem_DeselectAll.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_DeselectAll.Name = "m_ToolStripMenuItem_DeselectAll"
        Me.m_ToolStripMenuItem_DeselectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.m_ToolStripMenuItem_DeselectAll.Size = New System.Drawing.Size(214, 22)
        Me.m_ToolStripMenuItem_DeselectAll.Text = "전체 선택 해제(&D)"
        '
        'm_ToolStripMenuItem_Separator1
        '
        Me.m_ToolStripMenuItem_Separator1.Name = "m_ToolStripMenuItem_Separator1"
        Me.m_ToolStripMenuItem_Separator1.Size = New System.Drawing.Size(211, 6)
        '
        'm_ToolStripMenuItem_AppendItems
        '
        Me.m_ToolStripMenuItem_AppendItems.Image = CType(resources.GetObject("m_ToolStripMenuItem_AppendItems.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_AppendItems.Name = "m_ToolStripMenuItem_AppendItems"
        Me.m_ToolStripMenuItem_AppendItems.ShortcutKeyDisplayString = "Insert"
        Me.m_ToolStripMenuItem_AppendItems.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.m_ToolStripMenuItem_AppendItems.Size = New System.Drawing.Size(214, 22)
        Me.m_ToolStripMenuItem_AppendItems.Text = "파일 추가(&P)."
        '
        'm_ToolStripMenuItem_RemoveItems
        '
        Me.m_ToolStripMenuItem_RemoveItems.Image = CType(resources.GetObject("m_ToolStripMenuItem_RemoveItems.Image"), System.Drawing.Image)
        Me.m_ToolStripMenuItem_RemoveItems.Name = "m_ToolStripMenuItem_RemoveItems"
        Me.m_ToolStripMenuItem_RemoveItems.ShortcutKeyDisplayString = "Delete"
        Me.m_ToolStripMenuItem_RemoveItems.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.m_ToolStripMenuItem_RemoveItems.Size = New System.Drawing.Size(214, 22)
        Me.m_ToolStripMenuItem_RemoveItems.Text = "파일 삭제(&R)"
        '
        'frmApplicationReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.m_Button_Cancel
        Me.ClientSize = New System.Drawing.Size(456, 519)
        Me.Controls.Add(Me.m_TableLayoutPanel)
        Me.Controls.Add(Me.m_StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmApplicationReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "불법 · 유해정보 신고"
        Me.m_StatusStrip.ResumeLayout(False)
        Me.m_StatusStrip.PerformLayout()
        Me.m_TableLayoutPanel.ResumeLayout(False)
        Me.m_TableLayoutPanel.PerformLayout()
        Me.m_ContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents m_ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents m_TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents m_ListView As System.Windows.Forms.ListView
    Friend WithEvents m_ColumnHeader_FileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents m_Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents m_CcTextBox_Url As System.Windows.Forms.TextBox
    Friend WithEvents m_CcTextBox_Title As System.Windows.Forms.TextBox
    Friend WithEvents m_CcTextBox_Contents As System.Windows.Forms.TextBox
    Friend WithEvents m_ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents m_LinkLabel_Remove As System.Windows.Forms.LinkLabel
    Friend WithEvents m_LinkLabel_Append As System.Windows.Forms.LinkLabel
    Friend WithEvents m_Button_Ok As System.Windows.Forms.Button
    Friend WithEvents m_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents m_ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents m_ToolStripMenuItem_SelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_DeselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_ToolStripMenuItem_AppendItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_ToolStripMenuItem_RemoveItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_LinkLabel_Capture As System.Windows.Forms.LinkLabel
End Class
