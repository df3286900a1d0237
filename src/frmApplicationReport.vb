Imports System
Imports System.Threading
Imports System.Text
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Security
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices

Public Class frmApplicationReport

#Region "변수"
    ''' <summary>
    ''' Paths handed in before the form loads; on load each non-empty entry goes through the same
    ''' duplicate check as files picked in the dialog.
    ''' </summary>
    Private m_Item() As String
    ''' <summary>
    ''' When non-empty at load, this is written into the URL box after InitializeComponents has
    ''' cleared the boxes, and focus then moves on to the title.
    ''' </summary>
    Private m_URL As String = ""
    Private m_Mandatory As Boolean
    ''' <summary>
    ''' Both limits are copied from global defaults in InitializeComponents; IsValidated checks
    ''' file-name bytes against m_MaxLength and file size against m_MaxSize.
    ''' </summary>
    Private m_MaxLength As Integer
    Private m_MaxSize As Integer
    ''' <summary>
    ''' True while ResetComponentStatus has the form disabled or while an asynchronous upload runs;
    ''' UploadFile waits until the completion handler resets it.
    ''' </summary>
    Private m_Processing As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so that the progress and completion handlers attach to each new client
    ''' that UploadFile assigns here.
    ''' </summary>
    Private WithEvents m_WebClient As WebClient
    ''' <summary>
    ''' Set by the completion handler from the finished upload and rethrown by UploadFile; each
    ''' completion overwrites the previous value.
    ''' </summary>
    Private m_UploadError As Exception
#End Region

#Region "이벤트 처리기"
    Private Sub frmApplicationReport_FormClosing(ByVal sender As Object, ByVal e _
                                           As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including the Me.Close calls from the Ok and Cancel buttons.
        Call SaveSettings(Me)
    End Sub

    Private Sub frmApplicationReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        m_CcTextBox_Url.MaxLength = 511     'null로 끝날수 있으므로.
        m_CcTextBox_Title.MaxLength = 255   'null로 끝날수 있으므로.
        m_CcTextBox_Contents.MaxLength = 3999   'null로 끝날수 있으므로.
        Call LoadSettings(Me)
        ' InitializeComponents clears all inputs, so the preset URL has to be applied after this
        ' call; applied before it, the URL would be wiped.
        Call InitializeComponents()
        If m_URL.Length > 0 Then
            m_CcTextBox_Url.Text = m_URL
            m_CcTextBox_Title.Focus()
        End If
    End Sub

    Private Sub frmApplicationReport_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Keeps the single column close to the list's width, always 23 pixels narrower, each time
        ' a resize ends.
        m_ListView.Columns(0).Width = m_ListView.Width - 23
    End Sub

    Public Property Item() As String()
        Get
            Return m_Item
        End Get
        Set(ByVal Value As String())
            m_Item = Value
        End Set
    End Property

    Public Property URL() As String
        Get
            Return m_URL
        End Get
        Set(ByVal Value As String)
            m_URL = Value
        End Set
    End Property

    Private Sub m_Button_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Ok.Click
        If Not IsValidated() Then
            Exit Sub
        End If

        Call AppendItems()
        ' This question comes whether the report was sent, declined or failed; anything but Yes
        ' closes the form. After a successful send the inputs are already cleared for the next
        ' report.
        If MsgBox("계속 신고하시겠습니까?", vbQuestion + vbYesNo) <> MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub m_Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Cancel.Click
        Me.Close()
    End Sub

    Private Sub m_ContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles m_ContextMenuStrip.Opening
        ' Select all is offered only while some item is unchecked; deselect and remove only while
        ' at least one item is checked.
        m_ToolStripMenuItem_SelectAll.Enabled = m_ListView.Items.Count <> m_ListView.CheckedItems.Count
        m_ToolStripMenuItem_DeselectAll.Enabled = m_ListView.CheckedItems.Count <> 0
        m_ToolStripMenuItem_RemoveItems.Enabled = m_ListView.CheckedItems.Count <> 0
    End Sub

    Private Sub m_CcTextBox_Url_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_CcTextBox_Url.TextChanged
        ' The warning fires once the text reaches MaxLength; for example, the URL box warns at 511
        ' characters, because 511 > 511 - 1.
        If m_CcTextBox_Url.Text.Length > m_CcTextBox_Url.MaxLength - 1 Then
            MsgBox("신고URL은 512Byte로 제한됩니다." & vbCrLf & "제한글자를 넘어설 경우 신고내용에 적어주시기 바랍니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub m_CcTextBox_Title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_CcTextBox_Title.TextChanged
        If m_CcTextBox_Title.Text.Length > m_CcTextBox_Title.MaxLength - 1 Then
            MsgBox("신고제목은 256Byte로 제한됩니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub m_CcTextBox_Contents_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_CcTextBox_Contents.TextChanged
        If m_CcTextBox_Contents.Text.Length > m_CcTextBox_Contents.MaxLength - 1 Then
            MsgBox("신고내용은 4000Byte로 제한됩니다." & vbCrLf & "제한글자를 넘어설 경우 별도파일로 첨부하시기 바랍니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub m_LinkLabel_Append_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel_Append.LinkClicked
        ' The cap is checked against the count taken before the dialog opens.
        If m_ListView.Items.Count >= 10 Then
            MsgBox("증거자료는 10개 이내로 제한됩니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        AppendFiles()
    End Sub

    Private Sub m_LinkLabel_Remove_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel_Remove.LinkClicked
        Call RemoveFiles()
    End Sub

    Private Sub m_LinkLabel_Capture_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel_Capture.LinkClicked
        GetScreenShot(m_CcTextBox_Url.Text.Trim)
    End Sub

    Private Sub m_ListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles m_ListView.DragDrop
        Call AppendFiles(CType(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub

    Private Sub m_ListView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles m_ListView.DragEnter
        ' Without a file list the effect stays None, so the list does not accept the drop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub m_ListView_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles m_ListView.ItemChecked
        ' Checking an item also selects it; the Remove link is enabled only while at least one
        ' item is checked.
        e.Item.Selected = True
        m_LinkLabel_Remove.Enabled = m_ListView.CheckedItems.Count <> 0
    End Sub

    Private Sub m_ListView_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_ListView.MouseDoubleClick
        If m_ListView.Items.Count = 0 Then
            Exit Sub
        End If

        ' Opens the first selected item's path with its associated program through the shell. The
        ' guard only covers an empty list.
        Process.Start(m_ListView.SelectedItems.Item(0).Text)
    End Sub

    Private Sub m_ToolStripMenuItem_AppendItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_AppendItems.Click
        AppendFiles()
    End Sub

    Private Sub m_ToolStripMenuItem_DeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_DeselectAll.Click
        DeselectAllFiles()
    End Sub

    Private Sub m_ToolStripMenuItem_RemoveItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_RemoveItems.Click
        RemoveFiles()
    End Sub

    Private Sub m_ToolStripMenuItem_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_ToolStripMenuItem_SelectAll.Click
        SelectAllFiles()
    End Sub
#End Region

#Region "추가 처리"
    Private Sub ResetComponentStatus(ByVal Enabled As Boolean)
        ' Disabling the layout panel blocks input during the blocking submit; DoEvents lets the
        ' wait cursor and the disabled state paint before the work starts.
        m_Processing = Not Enabled
        Me.Cursor = IIf(Enabled, Cursors.Default, Cursors.WaitCursor)
        m_TableLayoutPanel.Enabled = Enabled
        Application.DoEvents()
    End Sub

    Private Sub StateChanged(ByVal Message As String)
        ' The label's Tag holds a composite format string whose {0} placeholder receives the
        ' message.
        m_ToolStripStatusLabel.Text = String.Format(m_ToolStripStatusLabel.Tag, Message)
        Application.DoEvents()
    End Sub

    Private Sub InitializeComponents()
        m_MaxLength = g_def_FileNameMaxLength
        m_MaxSize = g_def_FileUploadMaxSize
        Call ResetItems()
        Call InitializeFileRegister()
    End Sub

    ''' <summary>
    ''' This also empties the file list, which is why files passed in through Item are added only
    ''' afterwards, in InitializeFileRegister.
    ''' </summary>
    Private Sub ResetItems()
        m_CcTextBox_Url.Clear()
        m_CcTextBox_Title.Clear()
        m_CcTextBox_Contents.Clear()
        m_ListView.Items.Clear()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, copies the inputs and the file list into a report record, and
    ''' disables the form around the network call. On success it clears the inputs for the next
    ''' report.
    ''' </summary>
    Public Sub AppendItems()
        If MsgBox("정보를 등록하시겠습니까?", vbQuestion + vbYesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim m_Report As ReportProcessProfileScheme

        With m_Report
            .Url = m_CcTextBox_Url.Text.Trim
            .Title = m_CcTextBox_Title.Text.Trim
            .Contents = m_CcTextBox_Contents.Text.Trim
        End With

        ' ReDim to Count gives indexes 0 through Count; slot 0 stays empty and file n is stored at
        ' index n, so the sender loops from 1 to ProcessFile.Count - 1.
        ReDim m_Report.ProcessFile(m_ListView.Items.Count)
        For i As Integer = 1 To m_ListView.Items.Count
            m_Report.ProcessFile(i).Path = m_ListView.Items.Item(i - 1).Text
            m_Report.ProcessFile(i).Value = IO.Path.GetFileName(m_ListView.Items.Item(i - 1).Text)
            ' The server-side name is the file name, a dot, and a timestamp from two-digit year
            ' down to hundredths of a second, with hh on a 12-hour clock; "a.jpg" becomes "a.jpg."
            ' followed by 14 digits.
            m_Report.ProcessFile(i).Up_Value = IO.Path.GetFileName(m_ListView.Items.Item(i - 1).Text) & "." & Format(Now, "yyMMddhhmmssff")
            ' The size in bytes as decimal text, read at submit time rather than when the file was
            ' added.
            m_Report.ProcessFile(i).Up_Size = My.Computer.FileSystem.GetFileInfo(m_ListView.Items.Item(i - 1).Text).Length.ToString
        Next i

        Call ResetComponentStatus(False)
        Dim Result As Boolean = AppendItems(m_Report, False)
        ' Re-enabled whether or not the submit succeeded; on failure the inputs are kept so the
        ' user can retry.
        Call ResetComponentStatus(True)

        If Not Result Then
            Exit Sub
        End If

        StateChanged("준비")
        MsgBox("정보 등록이 완료되었습니다.", vbInformation)
        Call ResetItems()
    End Sub

    ''' <summary>
    ''' Posts the report as a form body, then uploads each evidence file. Returns True only when the
    ''' server answered OK and every upload succeeded.
    ''' </summary>
    Private Function AppendItems(ByVal Item As ReportProcessProfileScheme, ByVal IsTestMode As Boolean) As Boolean
        Dim m_Buffer As Byte()
        Dim m_Parameter As String
        Dim m_Result As String
        Dim m_UserProfile As UserProfileStructure

        ' When the configuration check fails, nothing is sent.
        If Not IsConfigured(m_UserProfile) Then
            MsgBox("환경설정이 수행되지 않았거나 환경설정에 오류가 있습니다. 확인 후 이용하시기 바랍니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        '공통 사항
        m_Parameter = "proposer=" & Db2SpecialCharacters(m_UserProfile.Name)
        If m_UserProfile.OrganizationName <> "" Then
            m_Parameter = m_Parameter & "&party_name=" & Db2SpecialCharacters(m_UserProfile.OrganizationName)
            m_Parameter = m_Parameter & "&is_party=Y"
        Else
            m_Parameter = m_Parameter & "&party_name=&is_party=N"
        End If
        m_Parameter = m_Parameter & "&password=" & Db2SpecialCharacters(m_UserProfile.Password)
        ' Hyphens are removed and the first eight characters kept, so "1990-05-17" gives
        ' "19900517". Fewer than eight characters left after stripping makes Substring throw, and
        ' this line runs before the Try below.
        m_Parameter = m_Parameter & "&birthdate=" & Db2SpecialCharacters(m_UserProfile.BirthDate.Replace("-", "").Substring(0, 8))
        ' The stored hint key is sent one higher, so key 0 goes out as 1.
        m_Parameter = m_Parameter & "&pw_hint=" & (m_UserProfile.HintKey + 1).ToString
        m_Parameter = m_Parameter & "&pw_answer=" & Db2SpecialCharacters(m_UserProfile.Answer)
        m_Parameter = m_Parameter & "&iPin=" & Db2SpecialCharacters(m_UserProfile.iPin)
        ' Any Sex value other than 1 or 2 leaves the sex field out of the body entirely.
        If m_UserProfile.Sex = 1 Then
            m_Parameter = m_Parameter & "&sex=CS15000010"
        ElseIf m_UserProfile.Sex = 2 Then
            m_Parameter = m_Parameter & "&sex=CS15000020"
        End If
        m_Parameter = m_Parameter & "&phone=" & Db2SpecialCharacters(m_UserProfile.Phone)
        m_Parameter = m_Parameter & "&mobile=" & Db2SpecialCharacters(m_UserProfile.Mobile)
        m_Parameter = m_Parameter & "&email=" & Db2SpecialCharacters(m_UserProfile.Mail)
        m_Parameter = m_Parameter & "&zip=" & Db2SpecialCharacters(m_UserProfile.AddressZip)
        m_Parameter = m_Parameter & "&addr1=" & Db2SpecialCharacters(m_UserProfile.AddressMain)
        m_Parameter = m_Parameter & "&addr2=" & Db2SpecialCharacters(m_UserProfile.AddressSub)
        If m_UserProfile.NotifiedByMail Then
            m_Parameter = m_Parameter & "&reply_email=Y"
        Else
            m_Parameter = m_Parameter & "&reply_email=N"
        End If
        If m_UserProfile.NotifiedBySms Then
            m_Parameter = m_Parameter & "&reply_sms=Y"
        Else
            m_Parameter = m_Parameter & "&reply_sms=N"
        End If
        If m_UserProfile.NotifiedByLetter Then
            m_Parameter = m_Parameter & "&reply_paper=Y"
        Else
            m_Parameter = m_Parameter & "&reply_paper=N"
        End If

        ' Only url, subject and cont also pass through UrlEncode_EUCKR; the profile fields above
        ' go out after Db2SpecialCharacters alone.
        m_Parameter = m_Parameter & "&url=" & UrlEncode_EUCKR(Db2SpecialCharacters(Item.Url))
        m_Parameter = m_Parameter & "&subject=" & UrlEncode_EUCKR(Db2SpecialCharacters(Item.Title))
        m_Parameter = m_Parameter & "&cont=" & UrlEncode_EUCKR(Db2SpecialCharacters(Item.Contents))

        ' ProcessFile has one more slot than there are files. With 3 files Count is 4, i runs from
        ' 1 to 3, and the fields are numbered 0 to 2.
        For i As Integer = 1 To Item.ProcessFile.Count - 1
            m_Parameter = m_Parameter & "&" & "upload_filename" & (i - 1) & "=" & Db2SpecialCharacters(Item.ProcessFile(i).Value)
            m_Parameter = m_Parameter & "&" & "upload_realname" & (i - 1) & "=" & Db2SpecialCharacters(Item.ProcessFile(i).Up_Value)
            m_Parameter = m_Parameter & "&" & "upload_size" & (i - 1) & "=" & Db2SpecialCharacters(Item.ProcessFile(i).Up_Size)
        Next i

        StateChanged("신고 정보를 등록하고 있습니다...")

        Dim m_DataClient As WebClient = New WebClient
        Try
            ' ServicePointManager is shared, so this callback stays assigned for every later HTTPS
            ' request in the process, not just for this client.
            ServicePointManager.ServerCertificateValidationCallback = AddressOf CertificationCallback
            m_DataClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

            ' The body is encoded with the system default ANSI code page, and the reply is decoded
            ' the same way.
            m_Buffer = System.Text.Encoding.Default.GetBytes(m_Parameter)
            m_Result = System.Text.Encoding.Default.GetString(m_DataClient.UploadData(g_URL_Data_Insert, "POST", m_Buffer))
            m_DataClient.Dispose()

            ' Any reply other than the exact text OK counts as failure, and the server's text is
            ' shown to the user.
            If m_Result <> "OK" Then
                MsgBox("신고 정보 등록에 실패하였습니다!" & vbCrLf & m_Result, MsgBoxStyle.Exclamation)
                Return False
            End If

            ' Files are sent one at a time after the record has been accepted. The first failed
            ' upload returns False and leaves the remaining files unsent; the record posted above
            ' stays.
            For i As Integer = 1 To Item.ProcessFile.Count - 1
                StateChanged(String.Format("{0} 파일을 전송하고 있습니다...", Item.ProcessFile(i).Value))
                ' UploadFile shows its own error message, so none is added here.
                If Not UploadFile(g_URL_File_Upload & "?upload_realname=" & Db2SpecialCharacters(Item.ProcessFile(i).Up_Value), Item.ProcessFile(i).Path) Then Return False
            Next i

            Return True
        Catch ex As Exception
            ' Reports any exception from building or posting the request as a critical message and
            ' returns False.
            m_DataClient.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, moving focus to the empty text box where
    ''' there is one.
    ''' </summary>
    Private Function IsValidated() As Boolean
        If m_CcTextBox_Url.Text.Trim.Length = 0 Then
            MsgBox("신고 URL을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Url.Focus()
            Return False
        End If

        If m_CcTextBox_Title.Text.Trim.Length = 0 Then
            MsgBox("신고 제목을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Title.Focus()
            Return False
        End If

        If m_CcTextBox_Contents.Text.Trim.Length = 0 Then
            MsgBox("신고 내용을 입력하세요.", MsgBoxStyle.Exclamation)
            m_CcTextBox_Contents.Focus()
            Return False
        End If

        If m_ListView.Items.Count = 0 Then
            MsgBox("증거 자료를 입력하세요.", MsgBoxStyle.Exclamation)
            Return False
        End If


        ' For each file, in order: it exists, it is not empty, its name fits m_MaxLength, and its
        ' size fits m_MaxSize.
        For Each Item As ListViewItem In m_ListView.Items
            If Not IO.File.Exists(Item.Text) Then
                MsgBox(String.Format("{0} 파일을 찾을 수 업습니다.", Item.Text), MsgBoxStyle.Exclamation)
                Return False
            ElseIf FileLen(Item.Text) = 0 Then
                MsgBox(String.Format("{0} 파일은 크기가 0바이트이므로 등록할 수 없습니다.", Item.Text), MsgBoxStyle.Exclamation)
                Return False
            ElseIf System.Text.Encoding.Default.GetBytes(IO.Path.GetFileName(Item.Text)).Length > m_MaxLength Then
                MsgBox(String.Format("{0} 파일 이름의 길이가 최대 허용치인 {1}바이트를 초과합니다.", _
                                     Item.Text, Format(m_MaxLength, "#,##0")), MsgBoxStyle.Exclamation)
                Return False
            ElseIf FileLen(Item.Text) > m_MaxSize Then
                MsgBox(String.Format("{0} 파일의 크기가 최대 허용치인 {1}바이트를 초과합니다.", _
                                     Item.Text, Format(m_MaxSize, "#,##0")), MsgBoxStyle.Exclamation)
                Return False
            End If
        Next

        Return True
    End Function
#End Region

#Region "파일 처리"
    Private Sub InitializeFileRegister()
        ' A one-element array is reused so that each preset path goes through the same AppendFiles
        ' overload, duplicate message included, as dialog and drop input.
        Dim m_File(0) As String

        If m_Item Is Nothing Then
            Exit Sub
        End If

        For i As Integer = 0 To m_Item.Length - 1
            m_File(0) = m_Item(i)
            If m_File(0).Length = 0 Then
                Continue For
            End If
            AppendFiles(m_File)
        Next i
    End Sub

    Private Sub AppendFiles()
        ' On OK every selected file name goes to the list; Cancel adds nothing.
        If m_OpenFileDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        AppendFiles(m_OpenFileDialog.FileNames)
    End Sub

    Private Sub AppendFiles(ByVal Item() As String)
        For Each m_File As String In Item
            ' Items are added with the full path as their text, and AppendItems and IsValidated
            ' later read that text back as the file path.
            If m_ListView.FindItemWithText(m_File) Is Nothing Then
                m_ListView.Items.Add(m_File)
            Else
                MsgBox(String.Format("{0} 파일은 이미 추가된 파일입니다.", m_File), MsgBoxStyle.Exclamation)
            End If
        Next

    End Sub

    Private Sub RemoveFiles()
        Dim m_FileItem As ListViewItem

        ' An empty list returns silently; a list with nothing checked gets a prompt instead.
        If m_ListView.Items.Count = 0 Then
            Exit Sub
        ElseIf m_ListView.CheckedItems.Count = 0 Then
            MsgBox("삭제할 파일을 선택하시기 바랍니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox(String.Format("선택한 {0}개 파일을 삭제하시겠습니까?", Format(m_ListView.CheckedItems.Count, "#,##0")), vbQuestion + vbYesNo) _
            <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        For Each m_FileItem In m_ListView.CheckedItems
            m_ListView.Items.Remove(m_FileItem)
        Next

    End Sub

    Private Sub SelectAllFiles()
        Dim m_FileItem As ListViewItem

        For Each m_FileItem In m_ListView.Items
            ' Each change raises ItemChecked, which also selects the item and updates the Remove
            ' link.
            m_FileItem.Checked = True
        Next

    End Sub

    Private Sub DeselectAllFiles()
        Dim m_FileItem As ListViewItem

        For Each m_FileItem In m_ListView.Items
            m_FileItem.Checked = False
        Next

    End Sub

    ''' <summary>
    ''' Starts an asynchronous upload and pumps messages until the completion handler runs, so
    ''' callers see a blocking call that returns True on success. An empty url or path returns False
    ''' with no message.
    ''' </summary>
    Public Function UploadFile(ByVal url As String, ByVal path As String) As Boolean
        If url.Length = 0 Then
            Exit Function
        ElseIf path.Length = 0 Then
            Exit Function
        End If

        Try
            ' A new client is created per call; assigning it to the WithEvents field attaches the
            ' progress and completion handlers.
            m_WebClient = New WebClient
            Dim m_Uri As New Uri(url.Trim)
            ServicePointManager.ServerCertificateValidationCallback = AddressOf CertificationCallback
            ' Must be set before UploadFileAsync, since the completion handler clears it and the
            ' loop below waits on it.
            m_Processing = True
            m_WebClient.UploadFileAsync(m_Uri, "POST", path.Trim)
            ' UploadFileCompleted clears m_Processing and keeps the upload's error, if any.
            While m_Processing
                Thread.Sleep(1)
                Application.DoEvents()
            End While
            ' Rethrowing inside the Try sends the upload's error to the same message box; the
            ' function then ends with its default False.
            If m_UploadError IsNot Nothing Then Throw m_UploadError
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    Private Sub m_WebClient_UploadProgressChanged(ByVal sender As Object, ByVal e As System.Net.UploadProgressChangedEventArgs) Handles m_WebClient.UploadProgressChanged
        Dim m_Result As Integer = 0
        ' Zero totals or nothing sent leave 0. For example, 512 of 2048 bytes sent gives 25, and a
        ' count above the total clamps to 100.
        If e.TotalBytesToSend > 0 AndAlso e.BytesSent > 0 Then
            If e.BytesSent > e.TotalBytesToSend Then
                m_Result = 100
            Else
                ' Rounds to one decimal, then CInt gives a whole percent; 1 of 3 gives 33.3 and
                ' then 33.
                m_Result = CInt(Math.Round(e.BytesSent * 100 / e.TotalBytesToSend, 1))
            End If
        End If
        m_ProgressBar.Value = m_Result
    End Sub

    Private Sub m_WebClient_UploadFileCompleted(ByVal sender As Object, ByVal e As System.Net.UploadFileCompletedEventArgs) Handles m_WebClient.UploadFileCompleted
        ' The error is stored before m_Processing is cleared, so UploadFile sees it as soon as its
        ' loop exits.
        m_UploadError = e.Error
        m_WebClient.Dispose()
        m_ProgressBar.Value = 0
        m_Processing = False
    End Sub
#End Region

#Region "웹페이지 캡쳐"
    ''' <summary>
    ''' Captures the page and adds a header band showing the URL. The user then edits the image in
    ''' frmApplicationPaint, and on OK it is saved as a temp JPEG and added as evidence.
    ''' </summary>
    Private Sub GetScreenShot(ByVal url As String)
        If url.Trim.Length = 0 Then
            Return
        End If

        Dim m_WebPageCapture As New WebPageCapture(url.Trim)
        Dim m_CaptureImage As Bitmap
        Dim m_RegisterImage As Bitmap
        Dim m_RegisterImageFont As Font
        Dim m_RegisterImageGraphics As Graphics
        Dim m_RegisterFileName(0) As String
        Dim m_frmApplicationPaint As frmApplicationPaint

        If Not m_WebPageCapture.CheckURL Then
            MsgBox("URL 형식이 바르지 않습니다.", MsgBoxStyle.Critical)
            Return
        End If

        StateChanged("웹페이지를 캡쳐하고 있습니다...")
        m_CaptureImage = m_WebPageCapture.Capture()

        If m_CaptureImage Is Nothing Then
            MsgBox("캡쳐할 수 없는 페이지 입니다.", MsgBoxStyle.Critical)
            Return
        End If

        ' The new bitmap is 20 pixels taller than the capture; a 1024x768 capture gives 1024x788,
        ' with the page drawn from y = 20.
        m_RegisterImage = New Bitmap(m_CaptureImage.Width, m_CaptureImage.Height + 20)
        m_RegisterImageGraphics = Graphics.FromImage(m_RegisterImage)
        m_RegisterImageFont = New Font("굴림", 10, FontStyle.Regular)
        ' The top band is filled white, then gets the URL text and a black outline before the
        ' capture is drawn below it.
        m_RegisterImageGraphics.FillRectangle(Brushes.White, 0, 0, m_CaptureImage.Width - 1, 19)
        m_RegisterImageGraphics.DrawString(url, m_RegisterImageFont, Brushes.Black, 3, 3)
        m_RegisterImageGraphics.DrawRectangle(Pens.Black, 0, 0, m_CaptureImage.Width - 1, 19)
        m_RegisterImageGraphics.DrawImage(m_CaptureImage, 0, 20, m_CaptureImage.Width, m_CaptureImage.Height)
        m_RegisterImageGraphics.Dispose()
        m_RegisterImageFont.Dispose()
        ' The original capture is released once copied; from here on, m_RegisterImage is the image
        ' passed along.
        m_CaptureImage.Dispose()

        m_frmApplicationPaint = New frmApplicationPaint
        m_frmApplicationPaint.Image = m_RegisterImage
        m_frmApplicationPaint.Mode = True

        ' On anything but OK, nothing is saved and the image is released.
        If m_frmApplicationPaint.ShowDialog <> Windows.Forms.DialogResult.OK Then
            m_frmApplicationPaint.Dispose()
            m_RegisterImage.Dispose()
            StateChanged("준비")
            Exit Sub
        End If
        m_frmApplicationPaint.Dispose()

        StateChanged("캡쳐 이미지를 저장하고 있습니다...")
        ' The temp name carries a timestamp to the second on a 24-hour clock: "IBB-", 14 digits,
        ' then ".jpg".
        m_RegisterFileName(0) = IO.Path.GetTempPath & "IBB-" & Format(Now, "yyyyMMddHHmmss") & ".jpg"
        m_RegisterImage.Save(m_RegisterFileName(0), Imaging.ImageFormat.Jpeg)
        m_RegisterImage.Dispose()

        If m_RegisterFileName(0).Length <> 0 Then
            ' The saved capture then goes through AppendFiles like any other evidence file,
            ' including the duplicate check.
            AppendFiles(m_RegisterFileName)
        End If

        StateChanged("준비")
    End Sub
#End Region
End Class
