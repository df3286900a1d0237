' A modal picker for Korean postal codes. The user picks a province and an address style, types a
' search term, then presses Enter or clicks the link to run RefreshItems. RefreshItems builds a
' form body with ComposeQueryFilter, POSTs it to g_URL_Zip, and adds one list row per non-empty
' response line. While a search runs, ResetComponentStatus disables the controls and sets
' m_Processing, which FormClosing checks to refuse closing. Double-clicking a row stores its code
' and address and closes with DialogResult.OK, after which the caller reads the Zip and Address
' properties.
Imports System.Net
Imports System.Text

Public Class frmZipAddressFinder
    Private m_Address As String
    Private m_Processing As Boolean
    Private m_QueryFilter As String
    Private m_Zip As String
    ''' <summary>
    ''' True when the road-name style was chosen at the last search; it decides which address form
    ''' goes in the column and which goes in the tooltip.
    ''' </summary>
    Private m_Zip_Road As Boolean

    Private Sub frmZipAddressFinder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is a prompt entry, not a province, and RefreshItems refuses to search while it
        ' is selected.
        m_ComboBox.Items.Add("시/도 선택")
        m_ComboBox.Items.Add("서울특별시")
        m_ComboBox.Items.Add("부산광역시")
        m_ComboBox.Items.Add("대구광역시")
        m_ComboBox.Items.Add("인천광역시")
        m_ComboBox.Items.Add("광주광역시")
        m_ComboBox.Items.Add("대전광역시")
        m_ComboBox.Items.Add("울산광역시")
        m_ComboBox.Items.Add("세종특별자치시")
        m_ComboBox.Items.Add("강원도")
        m_ComboBox.Items.Add("경기도")
        m_ComboBox.Items.Add("경상남도")
        m_ComboBox.Items.Add("경상북도")
        m_ComboBox.Items.Add("전라남도")
        m_ComboBox.Items.Add("전라북도")
        m_ComboBox.Items.Add("제주특별자치도")
        m_ComboBox.Items.Add("충청남도")
        m_ComboBox.Items.Add("충청북도")

        m_ComboBox_Zip.Items.Add("도로명주소")
        m_ComboBox_Zip.Items.Add("지번주소")

        m_ComboBox.SelectedIndex = 0
        m_ComboBox_Zip.SelectedIndex = 0
    End Sub

    Private Sub frmZipAddressFinder_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If m_Processing Then
            ' Closing is blocked while a search is running, so the request and the list fill can
            ' finish.
            e.Cancel = True : Exit Sub
        End If
    End Sub

    Private Sub m_Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_Button_Close.Click
        Me.Close()
    End Sub

    Private Sub m_CcTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles m_CcTextBox.KeyPress
        If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
        ' Marking the key handled keeps the Enter character out of the text box.
        e.Handled = True
        Call RefreshItems()
    End Sub

    Private Sub m_LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles m_LinkLabel.LinkClicked
        Call RefreshItems()
    End Sub

    Private Sub m_ListView_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_ListView.MouseClick
        ' The tooltip holds the address form not shown in the column, so a click shows that other
        ' form in the label.
        If m_Zip_Road Then
            m_Label_Zip.Text = "지번주소:" & m_ListView.SelectedItems(0).ToolTipText
        Else
            m_Label_Zip.Text = "도로명주소:" & m_ListView.SelectedItems(0).ToolTipText
        End If
    End Sub

    Private Sub m_ListView_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_ListView.MouseDoubleClick
        m_Zip = m_ListView.SelectedItems(0).Text
        ' Tag holds fields 1 and 2 of the response row in both styles, so Address is built from
        ' those fields even after a lot-number search.
        m_Address = m_ListView.SelectedItems(0).Tag
        Me.DialogResult = Windows.Forms.DialogResult.OK : Me.Close()
    End Sub

    Public ReadOnly Property Address() As String
        Get
            Return m_Address
        End Get
    End Property
    Public ReadOnly Property Zip() As String
        Get
            Return m_Zip
        End Get
    End Property

    Private Sub ComposeQueryFilter()
        m_QueryFilter = ""
        ' For example, index 0 with province P and text T gives "sido=P&c=n&addr=T"; index 1 sends
        ' c=o instead.
        If m_ComboBox_Zip.SelectedIndex = 0 Then
            m_Zip_Road = True
            m_QueryFilter = "sido=" & m_ComboBox.Text.Trim & "&c=n&addr=" & m_CcTextBox.Text.Trim
        Else
            m_Zip_Road = False
            m_QueryFilter = "sido=" & m_ComboBox.Text.Trim & "&c=o&addr=" & m_CcTextBox.Text.Trim
        End If
    End Sub
    Private Sub RefreshItems()
        Dim Bytes() As Byte
        Dim ResponseString As String

        Dim arr_r() As String
        Dim arr_row() As String

        Dim Item As ListViewItem

        ' An empty search box is ignored without any message.
        If m_CcTextBox.Text.Length = 0 Then Exit Sub

        If m_ComboBox.SelectedIndex = 0 Then
            MsgBox("시/도를 선택하여주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        Call ComposeQueryFilter()
        Call ResetComponentStatus(False)
        ' Lets the form repaint the wait cursor and the disabled controls before the blocking
        ' request.
        Application.DoEvents()

        m_Label_Zip.Text = ""
        m_ListView.Items.Clear()
        ' With no sorter, rows stay in the order the server returned them.
        m_ListView.ListViewItemSorter = Nothing

        Dim _WebClient As New WebClient

        Try
            _WebClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
            ' Both the request body and the reply use the system default ANSI code page.
            Bytes = System.Text.Encoding.Default.GetBytes(m_QueryFilter)
            ResponseString = System.Text.Encoding.Default.GetString(_WebClient.UploadData(g_URL_Zip, "POST", Bytes))
            _WebClient.Dispose()

            arr_row = Split(ResponseString, vbCrLf)
            ' Split always gives one element at least: one means no CRLF, and an empty body no data.
            If arr_row.Count < 2 Then
                arr_row = Split(ResponseString, vbLf)
            End If
            ' A blank or whitespace-only reply counts as no results, and the controls are
            ' re-enabled before leaving.
            If ResponseString.Trim.Length = 0 Then
                MsgBox("조건에 해당하는 데이터가 존재하지 않습니다.", MsgBoxStyle.Exclamation)
                Call ResetComponentStatus(True) : Exit Sub
            End If

            For i As Integer = 0 To arr_row.Count - 1
                If arr_row(i) <> "" Then

                    ' A row such as "12345/////A/////B/////C" gives code 12345; in road-name mode
                    ' the column shows "A B" and the tooltip "A C", and lot-number mode swaps
                    ' them.
                    arr_r = Split(arr_row(i), "/////")
                    Item = m_ListView.Items.Add(arr_r(0)) 'zipcode
                    If m_Zip_Road Then
                        Item.SubItems.Add((arr_r(1) & " " & arr_r(2)).Trim) ' doromyung
                        Item.ToolTipText = (arr_r(1) & " " & arr_r(3)).Trim ' bunzi
                        Item.Tag = (arr_r(1) & " " & arr_r(2)).Trim ' doromyung
                    Else
                        Item.SubItems.Add((arr_r(1) & " " & arr_r(3)).Trim) ' bunzi
                        Item.ToolTipText = (arr_r(1) & " " & arr_r(2)).Trim ' doromyung
                        Item.Tag = (arr_r(1) & " " & arr_r(2)).Trim ' doromyung
                    End If
                    ' Yields to the message loop after each row so the form keeps responding
                    ' during a long fill.
                    Call Application.DoEvents()

                End If
            Next
            Call ResetComponentStatus(True)
        Catch ex As Exception : _WebClient.Dispose() : MsgBox(ex.Message, MsgBoxStyle.Critical) : Call ResetComponentStatus(True)
        End Try
    End Sub

    ''' <summary>
    ''' False starts a search: wait cursor, controls disabled, list hidden and m_Processing set;
    ''' True undoes all of it. The status label's Tag is used as a format string whose {0} receives
    ''' the status text.
    ''' </summary>
    Private Sub ResetComponentStatus(ByVal Enabled As Boolean)
        Me.Cursor = IIf(Enabled, Cursors.Default, Cursors.WaitCursor)
        m_ToolStripStatusLabel.Text = String.Format(m_ToolStripStatusLabel.Tag, IIf(Enabled, "검색완료", "검색 중."))
        m_CcTextBox.Enabled = Enabled
        m_LinkLabel.Enabled = Enabled
        m_ListView.Visible = Enabled
        m_Button_Close.Enabled = Enabled

        m_Processing = Not Enabled

        Application.DoEvents()
    End Sub
End Class
