<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApplicationOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplicationOption))
        Me.m_TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.m_RadioButton_Organization = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Individual = New System.Windows.Forms.RadioButton()
        Me.m_CcTextBox_Mail = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.m_CcPhoneNumber_Mobile1 = New System.Windows.Forms.TextBox()
        Me.m_CcPhoneNumber_Mobile2 = New System.Windows.Forms.TextBox()
        Me.m_CcPhoneNumber_Mobile3 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.m_CcPhoneNumber_Phone1 = New System.Windows.Forms.TextBox()
        Me.m_CcPhoneNumber_Phone2 = New System.Windows.Forms.TextBox()
        Me.m_CcPhoneNumber_Phone3 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.m_CcTextBox_AddressZip = New System.Windows.Forms.TextBox()
        Me.m_LinkLabel_Reset = New System.Windows.Forms.LinkLabel()
        Me.m_LinkLabel_Find = New System.Windows.Forms.LinkLabel()
        Me.m_CcTextBox_Answer = New System.Windows.Forms.TextBox()
        Me.m_CcTextBox_PasswordCheck = New System.Windows.Forms.TextBox()
        Me.m_CcTextBox_Password = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.m_CheckBox_Letter = New System.Windows.Forms.CheckBox()
        Me.m_CheckBox_Mail = New System.Windows.Forms.CheckBox()
        Me.m_CheckBox_Sms = New System.Windows.Forms.CheckBox()
        Me.m_CcTextBox_Name = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.m_RadioButton_Ages90 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages40 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages50 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages80 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages10 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages20 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages30 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages60 = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Ages70 = New System.Windows.Forms.RadioButton()
        Me.m_CcTextBox_OrganizationName = New System.Windows.Forms.TextBox()
        Me.m_CcDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.m_CcComboBox = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.m_RadioButton_Female = New System.Windows.Forms.RadioButton()
        Me.m_RadioButton_Male = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.m_CcTextBox_AddressMain = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.m_CcTextBox_AddressSub = New System.Windows.Forms.TextBox()
        Me.m_LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.m_CheckBox = New System.Windows.Forms.CheckBox()
        Me.m_Button_Cancel = New System.Windows.Forms.Button()
        Me.m_Button_Ok = New System.Windows.Forms.Button()
        Me.m_CheckBox_Capture = New System.Windows.Forms.CheckBox()
        Me.m_TableLayoutPanel.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'm_TableLayoutPanel
        '
        Me.m_TableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.ColumnCount = 4
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.m_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel8, 1, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Mail, 1, 9)
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel7, 3, 8)
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel6, 1, 8)
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel5, 1, 6)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Answer, 3, 5)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_PasswordCheck, 3, 4)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Password, 1, 4)
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel4, 3, 3)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_Name, 1, 1)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label16, 0, 9)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label0, 0, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label1, 2, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label2, 0, 1)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label3, 2, 1)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label4, 0, 2)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label5, 0, 3)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label6, 2, 3)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label7, 0, 4)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label8, 2, 4)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label9, 0, 5)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label10, 2, 5)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label11, 0, 6)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label14, 0, 8)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label15, 2, 8)
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel1, 1, 2)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_OrganizationName, 3, 0)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcDatePicker, 1, 3)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcComboBox, 1, 5)
        Me.m_TableLayoutPanel.Controls.Add(Me.TableLayoutPanel3, 3, 1)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label12, 0, 7)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_AddressMain, 1, 7)
        Me.m_TableLayoutPanel.Controls.Add(Me.Label13, 2, 6)
        Me.m_TableLayoutPanel.Controls.Add(Me.m_CcTextBox_AddressSub, 3, 6)
        Me.m_TableLayoutPanel.Location = New System.Drawing.Point(6, 7)
        Me.m_TableLayoutPanel.Name = "m_TableLayoutPanel"
        Me.m_TableLayoutPanel.RowCount = 10
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.m_TableLayoutPanel.Size = New System.Drawing.Size(654, 300)
        Me.m_TableLayoutPanel.TabIndex = 0
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.m_RadioButton_Organization, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.m_RadioButton_Individual, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(100, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(227, 30)
        Me.TableLayoutPanel8.TabIndex = 50
        '
        'm_RadioButton_Organization
        '
        Me.m_RadioButton_Organization.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Organization.AutoSize = True
        Me.m_RadioButton_Organization.Location = New System.Drawing.Point(56, 3)
        Me.m_RadioButton_Organization.Name = "m_RadioButton_Organization"
        Me.m_RadioButton_Organization.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Organization.TabIndex = 5
        Me.m_RadioButton_Organization.Tag = "2"
        Me.m_RadioButton_Organization.Text = "단체"
        Me.m_RadioButton_Organization.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Individual
        '
        Me.m_RadioButton_Individual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Individual.AutoSize = True
        Me.m_RadioButton_Individual.Checked = True
        Me.m_RadioButton_Individual.Location = New System.Drawing.Point(3, 3)
        Me.m_RadioButton_Individual.Name = "m_RadioButton_Individual"
        Me.m_RadioButton_Individual.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Individual.TabIndex = 4
        Me.m_RadioButton_Individual.TabStop = True
        Me.m_RadioButton_Individual.Tag = "1"
        Me.m_RadioButton_Individual.Text = "개인"
        Me.m_RadioButton_Individual.UseVisualStyleBackColor = True
        '
        'm_CcTextBox_Mail
        '
        Me.m_CcTextBox_Mail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_CcTextBox_Mail, 3)
        Me.m_CcTextBox_Mail.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.m_CcTextBox_Mail.Location = New System.Drawing.Point(103, 273)
        Me.m_CcTextBox_Mail.MaxLength = 50
        Me.m_CcTextBox_Mail.Name = "m_CcTextBox_Mail"
        Me.m_CcTextBox_Mail.Size = New System.Drawing.Size(548, 21)
        Me.m_CcTextBox_Mail.TabIndex = 22
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 5
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33112!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.m_CcPhoneNumber_Mobile1, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.m_CcPhoneNumber_Mobile2, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.m_CcPhoneNumber_Mobile3, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label20, 3, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(427, 240)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(227, 30)
        Me.TableLayoutPanel7.TabIndex = 48
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.Location = New System.Drawing.Point(65, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 25)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "-"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_CcPhoneNumber_Mobile1
        '
        Me.m_CcPhoneNumber_Mobile1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcPhoneNumber_Mobile1.Location = New System.Drawing.Point(3, 3)
        Me.m_CcPhoneNumber_Mobile1.MaxLength = 4
        Me.m_CcPhoneNumber_Mobile1.Name = "m_CcPhoneNumber_Mobile1"
        Me.m_CcPhoneNumber_Mobile1.Size = New System.Drawing.Size(56, 21)
        Me.m_CcPhoneNumber_Mobile1.TabIndex = 19
        '
        'm_CcPhoneNumber_Mobile2
        '
        Me.m_CcPhoneNumber_Mobile2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcPhoneNumber_Mobile2.Location = New System.Drawing.Point(85, 3)
        Me.m_CcPhoneNumber_Mobile2.MaxLength = 4
        Me.m_CcPhoneNumber_Mobile2.Name = "m_CcPhoneNumber_Mobile2"
        Me.m_CcPhoneNumber_Mobile2.Size = New System.Drawing.Size(56, 21)
        Me.m_CcPhoneNumber_Mobile2.TabIndex = 20
        '
        'm_CcPhoneNumber_Mobile3
        '
        Me.m_CcPhoneNumber_Mobile3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcPhoneNumber_Mobile3.Location = New System.Drawing.Point(167, 3)
        Me.m_CcPhoneNumber_Mobile3.MaxLength = 4
        Me.m_CcPhoneNumber_Mobile3.Name = "m_CcPhoneNumber_Mobile3"
        Me.m_CcPhoneNumber_Mobile3.Size = New System.Drawing.Size(57, 21)
        Me.m_CcPhoneNumber_Mobile3.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.Location = New System.Drawing.Point(147, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 22)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "-"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33444!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33112!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label17, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.m_CcPhoneNumber_Phone1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.m_CcPhoneNumber_Phone2, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.m_CcPhoneNumber_Phone3, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label18, 3, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(100, 240)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(227, 30)
        Me.TableLayoutPanel6.TabIndex = 47
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(65, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 25)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "-"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_CcPhoneNumber_Phone1
        '
        Me.m_CcPhoneNumber_Phone1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcPhoneNumber_Phone1.Location = New System.Drawing.Point(3, 3)
        Me.m_CcPhoneNumber_Phone1.MaxLength = 4
        Me.m_CcPhoneNumber_Phone1.Name = "m_CcPhoneNumber_Phone1"
        Me.m_CcPhoneNumber_Phone1.Size = New System.Drawing.Size(56, 21)
        Me.m_CcPhoneNumber_Phone1.TabIndex = 16
        '
        'm_CcPhoneNumber_Phone2
        '
        Me.m_CcPhoneNumber_Phone2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcPhoneNumber_Phone2.Location = New System.Drawing.Point(85, 3)
        Me.m_CcPhoneNumber_Phone2.MaxLength = 4
        Me.m_CcPhoneNumber_Phone2.Name = "m_CcPhoneNumber_Phone2"
        Me.m_CcPhoneNumber_Phone2.Size = New System.Drawing.Size(56, 21)
        Me.m_CcPhoneNumber_Phone2.TabIndex = 17
        '
        'm_CcPhoneNumber_Phone3
        '
        Me.m_CcPhoneNumber_Phone3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcPhoneNumber_Phone3.Location = New System.Drawing.Point(167, 3)
        Me.m_CcPhoneNumber_Phone3.MaxLength = 4
        Me.m_CcPhoneNumber_Phone3.Name = "m_CcPhoneNumber_Phone3"
        Me.m_CcPhoneNumber_Phone3.Size = New System.Drawing.Size(57, 21)
        Me.m_CcPhoneNumber_Phone3.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.Location = New System.Drawing.Point(147, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 22)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "-"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.m_CcTextBox_AddressZip, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.m_LinkLabel_Reset, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.m_LinkLabel_Find, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(100, 180)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(227, 30)
        Me.TableLayoutPanel5.TabIndex = 44
        '
        'm_CcTextBox_AddressZip
        '
        Me.m_CcTextBox_AddressZip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_AddressZip.BackColor = System.Drawing.SystemColors.Window
        Me.m_CcTextBox_AddressZip.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_AddressZip.Location = New System.Drawing.Point(3, 3)
        Me.m_CcTextBox_AddressZip.MaxLength = 9
        Me.m_CcTextBox_AddressZip.Name = "m_CcTextBox_AddressZip"
        Me.m_CcTextBox_AddressZip.ReadOnly = True
        Me.m_CcTextBox_AddressZip.Size = New System.Drawing.Size(151, 21)
        Me.m_CcTextBox_AddressZip.TabIndex = 11
        '
        'm_LinkLabel_Reset
        '
        Me.m_LinkLabel_Reset.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel_Reset.AutoSize = True
        Me.m_LinkLabel_Reset.Location = New System.Drawing.Point(192, 4)
        Me.m_LinkLabel_Reset.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.m_LinkLabel_Reset.Name = "m_LinkLabel_Reset"
        Me.m_LinkLabel_Reset.Size = New System.Drawing.Size(35, 26)
        Me.m_LinkLabel_Reset.TabIndex = 13
        Me.m_LinkLabel_Reset.TabStop = True
        Me.m_LinkLabel_Reset.Text = "삭제"
        Me.m_LinkLabel_Reset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_LinkLabel_Find
        '
        Me.m_LinkLabel_Find.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel_Find.AutoSize = True
        Me.m_LinkLabel_Find.Location = New System.Drawing.Point(157, 4)
        Me.m_LinkLabel_Find.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.m_LinkLabel_Find.Name = "m_LinkLabel_Find"
        Me.m_LinkLabel_Find.Size = New System.Drawing.Size(35, 26)
        Me.m_LinkLabel_Find.TabIndex = 12
        Me.m_LinkLabel_Find.TabStop = True
        Me.m_LinkLabel_Find.Text = "검색"
        Me.m_LinkLabel_Find.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_CcTextBox_Answer
        '
        Me.m_CcTextBox_Answer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_Answer.Location = New System.Drawing.Point(430, 153)
        Me.m_CcTextBox_Answer.MaxLength = 25
        Me.m_CcTextBox_Answer.Name = "m_CcTextBox_Answer"
        Me.m_CcTextBox_Answer.Size = New System.Drawing.Size(221, 21)
        Me.m_CcTextBox_Answer.TabIndex = 10
        '
        'm_CcTextBox_PasswordCheck
        '
        Me.m_CcTextBox_PasswordCheck.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_PasswordCheck.Location = New System.Drawing.Point(430, 123)
        Me.m_CcTextBox_PasswordCheck.MaxLength = 32
        Me.m_CcTextBox_PasswordCheck.Name = "m_CcTextBox_PasswordCheck"
        Me.m_CcTextBox_PasswordCheck.Size = New System.Drawing.Size(221, 21)
        Me.m_CcTextBox_PasswordCheck.TabIndex = 8
        Me.m_CcTextBox_PasswordCheck.UseSystemPasswordChar = True
        '
        'm_CcTextBox_Password
        '
        Me.m_CcTextBox_Password.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_Password.Location = New System.Drawing.Point(103, 123)
        Me.m_CcTextBox_Password.MaxLength = 32
        Me.m_CcTextBox_Password.Name = "m_CcTextBox_Password"
        Me.m_CcTextBox_Password.Size = New System.Drawing.Size(221, 21)
        Me.m_CcTextBox_Password.TabIndex = 7
        Me.m_CcTextBox_Password.UseSystemPasswordChar = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.m_CheckBox_Letter, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.m_CheckBox_Mail, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.m_CheckBox_Sms, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(427, 90)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(227, 30)
        Me.TableLayoutPanel4.TabIndex = 5
        '
        'm_CheckBox_Letter
        '
        Me.m_CheckBox_Letter.AutoSize = True
        Me.m_CheckBox_Letter.Location = New System.Drawing.Point(159, 3)
        Me.m_CheckBox_Letter.Name = "m_CheckBox_Letter"
        Me.m_CheckBox_Letter.Size = New System.Drawing.Size(48, 16)
        Me.m_CheckBox_Letter.TabIndex = 2
        Me.m_CheckBox_Letter.Text = "서신"
        Me.m_CheckBox_Letter.UseVisualStyleBackColor = True
        '
        'm_CheckBox_Mail
        '
        Me.m_CheckBox_Mail.AutoSize = True
        Me.m_CheckBox_Mail.Location = New System.Drawing.Point(3, 3)
        Me.m_CheckBox_Mail.Name = "m_CheckBox_Mail"
        Me.m_CheckBox_Mail.Size = New System.Drawing.Size(60, 16)
        Me.m_CheckBox_Mail.TabIndex = 0
        Me.m_CheckBox_Mail.Text = "이메일"
        Me.m_CheckBox_Mail.UseVisualStyleBackColor = True
        '
        'm_CheckBox_Sms
        '
        Me.m_CheckBox_Sms.AutoSize = True
        Me.m_CheckBox_Sms.Location = New System.Drawing.Point(69, 3)
        Me.m_CheckBox_Sms.Name = "m_CheckBox_Sms"
        Me.m_CheckBox_Sms.Size = New System.Drawing.Size(84, 16)
        Me.m_CheckBox_Sms.TabIndex = 1
        Me.m_CheckBox_Sms.Text = "문자메세지"
        Me.m_CheckBox_Sms.UseVisualStyleBackColor = True
        '
        'm_CcTextBox_Name
        '
        Me.m_CcTextBox_Name.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_Name.BackColor = System.Drawing.SystemColors.Window
        Me.m_CcTextBox_Name.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_Name.Location = New System.Drawing.Point(103, 33)
        Me.m_CcTextBox_Name.MaxLength = 20
        Me.m_CcTextBox_Name.Name = "m_CcTextBox_Name"
        Me.m_CcTextBox_Name.ReadOnly = True
        Me.m_CcTextBox_Name.Size = New System.Drawing.Size(221, 21)
        Me.m_CcTextBox_Name.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(3, 270)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 25)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "전자우편주소  :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label0
        '
        Me.Label0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label0.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label0.Location = New System.Drawing.Point(3, 0)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(94, 25)
        Me.Label0.TabIndex = 16
        Me.Label0.Text = "단체민원여부  :"
        Me.Label0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(330, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "단    체    명  :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 25)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "신  고  자  명  :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(330, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 25)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "성           별  :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 25)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "연  령  구  분  :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 25)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "생  년  월  일  :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(330, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 25)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "결과통보방법  :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 25)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "비  밀  번  호  :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(330, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 25)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "비밀번호확인  :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 25)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "비밀번호힌트  :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(330, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 25)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "힌 트 의    답  :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(3, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 25)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "우  편  번  호  :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(3, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 25)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "일반전화번호  :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(330, 240)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 25)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "휴대전화번호  :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 9
        Me.m_TableLayoutPanel.SetColumnSpan(Me.TableLayoutPanel1, 3)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages90, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages40, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages50, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages80, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages10, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages20, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages30, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages60, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.m_RadioButton_Ages70, 6, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(100, 60)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(554, 30)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'm_RadioButton_Ages90
        '
        Me.m_RadioButton_Ages90.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages90.AutoSize = True
        Me.m_RadioButton_Ages90.Location = New System.Drawing.Point(427, 3)
        Me.m_RadioButton_Ages90.Name = "m_RadioButton_Ages90"
        Me.m_RadioButton_Ages90.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages90.TabIndex = 9
        Me.m_RadioButton_Ages90.Text = "90대"
        Me.m_RadioButton_Ages90.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages40
        '
        Me.m_RadioButton_Ages40.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages40.AutoSize = True
        Me.m_RadioButton_Ages40.Location = New System.Drawing.Point(162, 3)
        Me.m_RadioButton_Ages40.Name = "m_RadioButton_Ages40"
        Me.m_RadioButton_Ages40.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages40.TabIndex = 4
        Me.m_RadioButton_Ages40.Text = "40대"
        Me.m_RadioButton_Ages40.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages50
        '
        Me.m_RadioButton_Ages50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages50.AutoSize = True
        Me.m_RadioButton_Ages50.Location = New System.Drawing.Point(215, 3)
        Me.m_RadioButton_Ages50.Name = "m_RadioButton_Ages50"
        Me.m_RadioButton_Ages50.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages50.TabIndex = 5
        Me.m_RadioButton_Ages50.Text = "50대"
        Me.m_RadioButton_Ages50.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages80
        '
        Me.m_RadioButton_Ages80.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages80.AutoSize = True
        Me.m_RadioButton_Ages80.Location = New System.Drawing.Point(374, 3)
        Me.m_RadioButton_Ages80.Name = "m_RadioButton_Ages80"
        Me.m_RadioButton_Ages80.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages80.TabIndex = 8
        Me.m_RadioButton_Ages80.Text = "80대"
        Me.m_RadioButton_Ages80.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages10
        '
        Me.m_RadioButton_Ages10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages10.AutoSize = True
        Me.m_RadioButton_Ages10.Checked = True
        Me.m_RadioButton_Ages10.Location = New System.Drawing.Point(3, 3)
        Me.m_RadioButton_Ages10.Name = "m_RadioButton_Ages10"
        Me.m_RadioButton_Ages10.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages10.TabIndex = 1
        Me.m_RadioButton_Ages10.TabStop = True
        Me.m_RadioButton_Ages10.Text = "10대"
        Me.m_RadioButton_Ages10.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages20
        '
        Me.m_RadioButton_Ages20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages20.AutoSize = True
        Me.m_RadioButton_Ages20.Location = New System.Drawing.Point(56, 3)
        Me.m_RadioButton_Ages20.Name = "m_RadioButton_Ages20"
        Me.m_RadioButton_Ages20.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages20.TabIndex = 2
        Me.m_RadioButton_Ages20.Text = "20대"
        Me.m_RadioButton_Ages20.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages30
        '
        Me.m_RadioButton_Ages30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages30.AutoSize = True
        Me.m_RadioButton_Ages30.Location = New System.Drawing.Point(109, 3)
        Me.m_RadioButton_Ages30.Name = "m_RadioButton_Ages30"
        Me.m_RadioButton_Ages30.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages30.TabIndex = 3
        Me.m_RadioButton_Ages30.Text = "30대"
        Me.m_RadioButton_Ages30.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages60
        '
        Me.m_RadioButton_Ages60.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages60.AutoSize = True
        Me.m_RadioButton_Ages60.Location = New System.Drawing.Point(268, 3)
        Me.m_RadioButton_Ages60.Name = "m_RadioButton_Ages60"
        Me.m_RadioButton_Ages60.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages60.TabIndex = 6
        Me.m_RadioButton_Ages60.Text = "60대"
        Me.m_RadioButton_Ages60.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Ages70
        '
        Me.m_RadioButton_Ages70.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Ages70.AutoSize = True
        Me.m_RadioButton_Ages70.Location = New System.Drawing.Point(321, 3)
        Me.m_RadioButton_Ages70.Name = "m_RadioButton_Ages70"
        Me.m_RadioButton_Ages70.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Ages70.TabIndex = 7
        Me.m_RadioButton_Ages70.Text = "70대"
        Me.m_RadioButton_Ages70.UseVisualStyleBackColor = True
        '
        'm_CcTextBox_OrganizationName
        '
        Me.m_CcTextBox_OrganizationName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_OrganizationName.Enabled = False
        Me.m_CcTextBox_OrganizationName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_OrganizationName.Location = New System.Drawing.Point(430, 3)
        Me.m_CcTextBox_OrganizationName.MaxLength = 20
        Me.m_CcTextBox_OrganizationName.Name = "m_CcTextBox_OrganizationName"
        Me.m_CcTextBox_OrganizationName.Size = New System.Drawing.Size(221, 21)
        Me.m_CcTextBox_OrganizationName.TabIndex = 1
        '
        'm_CcDatePicker
        '
        Me.m_CcDatePicker.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcDatePicker.Location = New System.Drawing.Point(103, 93)
        Me.m_CcDatePicker.Name = "m_CcDatePicker"
        Me.m_CcDatePicker.Size = New System.Drawing.Size(221, 21)
        Me.m_CcDatePicker.TabIndex = 4
        '
        'm_CcComboBox
        '
        Me.m_CcComboBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.m_CcComboBox.FormattingEnabled = True
        Me.m_CcComboBox.Location = New System.Drawing.Point(103, 153)
        Me.m_CcComboBox.Name = "m_CcComboBox"
        Me.m_CcComboBox.Size = New System.Drawing.Size(221, 20)
        Me.m_CcComboBox.TabIndex = 9
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.m_RadioButton_Female, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.m_RadioButton_Male, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(427, 30)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(227, 30)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'm_RadioButton_Female
        '
        Me.m_RadioButton_Female.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Female.AutoSize = True
        Me.m_RadioButton_Female.Location = New System.Drawing.Point(56, 3)
        Me.m_RadioButton_Female.Name = "m_RadioButton_Female"
        Me.m_RadioButton_Female.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Female.TabIndex = 2
        Me.m_RadioButton_Female.Text = "여자"
        Me.m_RadioButton_Female.UseVisualStyleBackColor = True
        '
        'm_RadioButton_Male
        '
        Me.m_RadioButton_Male.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_RadioButton_Male.AutoSize = True
        Me.m_RadioButton_Male.Checked = True
        Me.m_RadioButton_Male.Location = New System.Drawing.Point(3, 3)
        Me.m_RadioButton_Male.Name = "m_RadioButton_Male"
        Me.m_RadioButton_Male.Size = New System.Drawing.Size(47, 24)
        Me.m_RadioButton_Male.TabIndex = 1
        Me.m_RadioButton_Male.TabStop = True
        Me.m_RadioButton_Male.Text = "남자"
        Me.m_RadioButton_Male.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(3, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 25)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "기  본  주  소  :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_CcTextBox_AddressMain
        '
        Me.m_CcTextBox_AddressMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_AddressMain.BackColor = System.Drawing.SystemColors.Window
        Me.m_TableLayoutPanel.SetColumnSpan(Me.m_CcTextBox_AddressMain, 3)
        Me.m_CcTextBox_AddressMain.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_AddressMain.Location = New System.Drawing.Point(103, 213)
        Me.m_CcTextBox_AddressMain.MaxLength = 200
        Me.m_CcTextBox_AddressMain.Multiline = True
        Me.m_CcTextBox_AddressMain.Name = "m_CcTextBox_AddressMain"
        Me.m_CcTextBox_AddressMain.ReadOnly = True
        Me.m_CcTextBox_AddressMain.Size = New System.Drawing.Size(548, 24)
        Me.m_CcTextBox_AddressMain.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(330, 180)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 25)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "상  세  주  소  :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'm_CcTextBox_AddressSub
        '
        Me.m_CcTextBox_AddressSub.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_CcTextBox_AddressSub.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.m_CcTextBox_AddressSub.Location = New System.Drawing.Point(430, 183)
        Me.m_CcTextBox_AddressSub.MaxLength = 50
        Me.m_CcTextBox_AddressSub.Name = "m_CcTextBox_AddressSub"
        Me.m_CcTextBox_AddressSub.Size = New System.Drawing.Size(221, 21)
        Me.m_CcTextBox_AddressSub.TabIndex = 15
        '
        'm_LinkLabel
        '
        Me.m_LinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_LinkLabel.AutoSize = True
        Me.m_LinkLabel.Location = New System.Drawing.Point(543, 310)
        Me.m_LinkLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.m_LinkLabel.Name = "m_LinkLabel"
        Me.m_LinkLabel.Size = New System.Drawing.Size(113, 12)
        Me.m_LinkLabel.TabIndex = 24
        Me.m_LinkLabel.TabStop = True
        Me.m_LinkLabel.Text = "[개인정보처리방침]"
        '
        'm_CheckBox
        '
        Me.m_CheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_CheckBox.AutoSize = True
        Me.m_CheckBox.Location = New System.Drawing.Point(6, 310)
        Me.m_CheckBox.Margin = New System.Windows.Forms.Padding(0)
        Me.m_CheckBox.Name = "m_CheckBox"
        Me.m_CheckBox.Size = New System.Drawing.Size(432, 16)
        Me.m_CheckBox.TabIndex = 23
        Me.m_CheckBox.Text = "jalvodex의 개인정보처리방침을 확인하였으며, 그에 동의합니다."
        Me.m_CheckBox.UseVisualStyleBackColor = True
        '
        'm_Button_Cancel
        '
        Me.m_Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.m_Button_Cancel.Location = New System.Drawing.Point(584, 335)
        Me.m_Button_Cancel.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Cancel.Name = "m_Button_Cancel"
        Me.m_Button_Cancel.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Cancel.TabIndex = 26
        Me.m_Button_Cancel.Text = "취소(&C)"
        Me.m_Button_Cancel.UseVisualStyleBackColor = True
        '
        'm_Button_Ok
        '
        Me.m_Button_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m_Button_Ok.Enabled = False
        Me.m_Button_Ok.Location = New System.Drawing.Point(502, 335)
        Me.m_Button_Ok.Margin = New System.Windows.Forms.Padding(0)
        Me.m_Button_Ok.Name = "m_Button_Ok"
        Me.m_Button_Ok.Size = New System.Drawing.Size(72, 24)
        Me.m_Button_Ok.TabIndex = 25
        Me.m_Button_Ok.Text = "저장(&S)"
        Me.m_Button_Ok.UseVisualStyleBackColor = True
        '
        'm_CheckBox_Capture
        '
        Me.m_CheckBox_Capture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.m_CheckBox_Capture.AutoSize = True
        Me.m_CheckBox_Capture.Location = New System.Drawing.Point(6, 340)
        Me.m_CheckBox_Capture.Margin = New System.Windows.Forms.Padding(0)
        Me.m_CheckBox_Capture.Name = "m_CheckBox_Capture"
        Me.m_CheckBox_Capture.Size = New System.Drawing.Size(128, 16)
        Me.m_CheckBox_Capture.TabIndex = 27
        Me.m_CheckBox_Capture.Text = "선택화면 저장 기능"
        Me.m_CheckBox_Capture.UseVisualStyleBackColor = True
        Me.m_CheckBox_Capture.Visible = False
        '
        'frmApplicationOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.m_Button_Cancel
        Me.ClientSize = New System.Drawing.Size(665, 368)
        Me.Controls.Add(Me.m_CheckBox_Capture)
        Me.Controls.Add(Me.m_LinkLabel)
        Me.Controls.Add(Me.m_CheckBox)
        Me.Controls.Add(Me.m_Button_Cancel)
        Me.Controls.Add(Me.m_Button_Ok)
        Me.Controls.Add(Me.m_TableLayoutPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmApplicationOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "환경설정"
        Me.m_TableLayoutPanel.ResumeLayout(False)
        Me.m_TableLayoutPanel.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents m_TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents m_LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents m_CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents m_Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents m_Button_Ok As System.Windows.Forms.Button
    Friend WithEvents m_CcTextBox_Mail As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents m_CcPhoneNumber_Mobile1 As System.Windows.Forms.TextBox
    Friend WithEvents m_CcPhoneNumber_Mobile2 As System.Windows.Forms.TextBox
    Friend WithEvents m_CcPhoneNumber_Mobile3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents m_CcPhoneNumber_Phone1 As System.Windows.Forms.TextBox
    Friend WithEvents m_CcPhoneNumber_Phone2 As System.Windows.Forms.TextBox
    Friend WithEvents m_CcPhoneNumber_Phone3 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents m_CcTextBox_AddressSub As System.Windows.Forms.TextBox
    Friend WithEvents m_CcTextBox_AddressMain As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents m_CcTextBox_AddressZip As System.Windows.Forms.TextBox
    Friend WithEvents m_LinkLabel_Reset As System.Windows.Forms.LinkLabel
    Friend WithEvents m_LinkLabel_Find As System.Windows.Forms.LinkLabel
    Friend WithEvents m_CcTextBox_Answer As System.Windows.Forms.TextBox
    Friend WithEvents m_CcTextBox_PasswordCheck As System.Windows.Forms.TextBox
    Friend WithEvents m_CcTextBox_Password As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents m_CheckBox_Mail As System.Windows.Forms.CheckBox
    Friend WithEvents m_CheckBox_Sms As System.Windows.Forms.CheckBox
    Friend WithEvents m_CcTextBox_Name As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents m_RadioButton_Ages90 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages40 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages50 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages80 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages10 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages20 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages30 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages60 As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Ages70 As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents m_RadioButton_Female As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Male As System.Windows.Forms.RadioButton
    Friend WithEvents m_CcTextBox_OrganizationName As System.Windows.Forms.TextBox
    Friend WithEvents m_CcDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents m_CcComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents m_RadioButton_Individual As System.Windows.Forms.RadioButton
    Friend WithEvents m_RadioButton_Organization As System.Windows.Forms.RadioButton
    Friend WithEvents m_CheckBox_Letter As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents m_CheckBox_Capture As System.Windows.Forms.CheckBox
End Class
