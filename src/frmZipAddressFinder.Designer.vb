<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZipAddressFinder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZipAddressFinder))
        Me.m_ListView = New System.Windows.Forms.ListView
        Me.m_ColumnHeader_Code = New System.Windows.Forms.ColumnHeader
        Me.m_ColumnHeader_Address = New System.Windows.Forms.ColumnHeader
        Me.m_Label = New System.Windows.Forms.Label
        Me.m_LinkLabel = New System.Windows.Forms.LinkLabel
        Me.m_StatusStrip = New System.Windows.Forms.StatusStrip
        Me.m_ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.m_Button_Close = New System.Windows.Forms.Button
        Me.m_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.m_CcTextBox = New System.Windows.Forms.TextBox
        Me.m_ComboBox = New System.Windows.Forms.ComboBox
        Me.m_ComboBox_Zip = New System.Windows.Forms.ComboBox
        Me.m_Label_Zip = New System.Windows.Forms.Label
        Me.m_StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'm_ListView
        '
        Me.m_ListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.m_ListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.m_ColumnHeader_Code, Me.m_ColumnHeader_Address})
        Me.m_ListView.FullRowSelect = True
        Me.m_ListView.GridLines = True
        Me.m_ListView.Location = New System.Drawing.Point(8, 35)
        Me.m_ListView.MultiSelect = False
        Me.m_ListView.Name = "m_ListView"
        Me.m_ListView.Size = New System.Drawing.Size(479, 235)
        Me.m_ListView.TabIndex = 2
        Me.m_ToolTip.SetToolTip(Me.m_ListView, "더블 클릭하시면 해당 정보를 적용하고 창을 닫습니다.")
        Me.m_ListView.UseCompatibleStateImageBehavior = False
        Me.m_ListView.View = System.Windows.Forms.View.Details
        '
        'm_ColumnHeader_Code
        '
        Me.m_ColumnHeader_Code.Text = "우편번호"
        Me.m_ColumnHeader_Code.Width = 70
        '
        'm_ColumnHeader_Address
        '
        Me.m_ColumnHeader_Address.Text = "주소"
        Me.m_ColumnHeader_Address.Width = 380
        '
        'm_Label
        '
        Me.m_Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.m_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.m_Label.Location = New System.Drawing.Point(8, 35)
        Me.m_Label.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Label.Name = "m_Label"
        Me.m_Label.Size = New System.Drawing.Size(479, 235)
        Me.m_Label.TabIndex = 7
        Me.m_Label.Text = "정보를 가져오고 있습니다. 잠시만 기다려 주시기 바랍니다."
        Me.m_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_LinkLabel
        '
        Me.m_LinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel.AutoSize = True
        Me.m_LinkLabel.Location = New System.Drawing.Point(460, 12)
        Me.m_LinkLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.m_LinkLabel.Name = "m_LinkLabel"
        Me.m_LinkLabel.Size = New System.Drawing.Size(29, 12)
        Me.m_LinkLabel.TabIndex = 1
        Me.m_LinkLabel.TabStop = True
        Me.m_LinkLabel.Text = "검색"
        Me.m_ToolTip.SetToolTip(Me.m_LinkLabel, "우편번호 또는 주소를 입력하신 후 엔터키를 누르시거나 검색 링크를 클릭하시면 검색을 시작합니다.")
        '
        'm_StatusStrip
        '
        Me.m_StatusStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.m_StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_ToolStripStatusLabel})
        Me.m_StatusStrip.Location = New System.Drawing.Point(0, 311)
        Me.m_StatusStrip.Name = "m_StatusStrip"
        Me.m_StatusStrip.Size = New System.Drawing.Size(498, 22)
        Me.m_StatusStrip.TabIndex = 10
        '
        'm_ToolStripStatusLabel
        '
        Me.m_ToolStripStatusLabel.Name = "m_ToolStripStatusLabel"
        Me.m_ToolStripStatusLabel.Size = New System.Drawing.Size(59, 17)
        Me.m_ToolStripStatusLabel.Tag = "상태 : {0}"
        Me.m_ToolStripStatusLabel.Text = "상태 : 준비"
        '
        'm_Button_Close
        '
        Me.m_Button_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_Button_Close.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.m_Button_Close.Location = New System.Drawing.Point(415, 275)
        Me.m_Button_Close.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Close.Name = "m_Button_Close"
        Me.m_Button_Close.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Close.TabIndex = 3
        Me.m_Button_Close.Text = "닫기(&C)"
        Me.m_ToolTip.SetToolTip(Me.m_Button_Close, "검색을 취소하고 원래 화면으로 돌아가시려면 이 버튼을 클릭하시기 바랍니다.")
        Me.m_Button_Close.UseVisualStyleBackColor = True
        '
        'm_CcTextBox
        '
        Me.m_CcTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox.Location = New System.Drawing.Point(225, 7)
        Me.m_CcTextBox.Name = "m_CcTextBox"
        Me.m_CcTextBox.Size = New System.Drawing.Size(232, 21)
        Me.m_CcTextBox.TabIndex = 0
        '
        'm_ComboBox
        '
        Me.m_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_ComboBox.FormattingEnabled = True
        Me.m_ComboBox.Location = New System.Drawing.Point(8, 7)
        Me.m_ComboBox.Name = "m_ComboBox"
        Me.m_ComboBox.Size = New System.Drawing.Size(112, 20)
        Me.m_ComboBox.TabIndex = 11
        '
        'm_ComboBox_Zip
        '
        Me.m_ComboBox_Zip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_ComboBox_Zip.FormattingEnabled = True
        Me.m_ComboBox_Zip.Location = New System.Drawing.Point(126, 7)
        Me.m_ComboBox_Zip.Name = "m_ComboBox_Zip"
        Me.m_ComboBox_Zip.Size = New System.Drawing.Size(93, 20)
        Me.m_ComboBox_Zip.TabIndex = 12
        '
        'm_Label_Zip
        '
        Me.m_Label_Zip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_Label_Zip.AutoSize = True
        Me.m_Label_Zip.Location = New System.Drawing.Point(6, 281)
        Me.m_Label_Zip.Name = "m_Label_Zip"
        Me.m_Label_Zip.Size = New System.Drawing.Size(0, 12)
        Me.m_Label_Zip.TabIndex = 13
        '
        'frmZipAddressFinder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 333)
        Me.Controls.Add(Me.m_Label_Zip)
        Me.Controls.Add(Me.m_ComboBox_Zip)
        Me.Controls.Add(Me.m_ComboBox)
        Me.Controls.Add(Me.m_CcTextBox)
        Me.Controls.Add(Me.m_ListView)
        Me.Controls.Add(Me.m_Label)
        Me.Controls.Add(Me.m_LinkLabel)
        Me.Controls.Add(Me.m_StatusStrip)
        Me.Controls.Add(Me.m_Button_Close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZipAddressFinder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "우편번호 및 주소 검색"
        Me.m_StatusStrip.ResumeLayout(False)
        Me.m_StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_ListView As System.Windows.Forms.ListView
    Friend WithEvents m_ColumnHeader_Code As System.Windows.Forms.ColumnHeader
    Friend WithEvents m_ColumnHeader_Address As System.Windows.Forms.ColumnHeader
    Friend WithEvents m_ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents m_Label As System.Windows.Forms.Label
    Friend WithEvents m_LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents m_StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents m_ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents m_Button_Close As System.Windows.Forms.Button
    Friend WithEvents m_CcTextBox As System.Windows.Forms.TextBox
    Friend WithEvents m_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents m_ComboBox_Zip As System.Windows.Forms.ComboBox
    Friend WithEvents m_Label_Zip As System.Windows.Forms.Label
End Class
