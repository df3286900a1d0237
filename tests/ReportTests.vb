Imports System.IO

Public Class ReportTests
    Private Shared Function Evidence(ByVal Name As String, ByVal Size As Long) As String
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "evidence-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Evidence = Path.Combine(Folder, Name)
        Using Output As New FileStream(Evidence, FileMode.Create)
            If Size <= 1000 Then Output.Write(Enumerable.Range(0, CInt(Size)).Select(Function(Index) CByte(Index Mod 251)).ToArray(), 0, CInt(Size)) Else Output.SetLength(Size)
        End Using
    End Function

    Private Shared Sub Drop(ByVal Report As frmApplicationReport, ByVal ParamArray Files() As String)
        Raise(Report.m_ListView, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, Files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    Private Shared Function Listed(ByVal Report As frmApplicationReport) As String()
        Return Report.m_ListView.Items.Cast(Of ListViewItem).Select(Function(Row) Row.Text).ToArray()
    End Function

    <Theory>
    <InlineData("1", "CS15000010")>
    <InlineData("2", "CS15000020")>
    Public Sub ReportSendsTheProfileTheTextAndTheEvidenceToTheCenter(ByVal Sex As String, ByVal Code As String)
        Using Center As New ReportCenterStub()
            RunUi(Sub()
                      Dim Profile As String() = ValidProfile()
                      Profile(3) = Sex
                      StoreProfile(Profile)
                      GetServerConfig()
                      Dim Files As String() = {Evidence("증거 화면.png", 700), Evidence("log.txt", 300)}
                      Dim Report As New frmApplicationReport With {.Item = Files}
                      Report.Show()
                      Report.m_CcTextBox_Url.Text = "http://bad.example/page?a=1&b=2"
                      Report.m_CcTextBox_Title.Text = "불법 도박 사이트 신고"
                      Report.m_CcTextBox_Contents.Text = "도박 광고가 '계속' 올라옵니다."
                      Answer("Yes", "OK", "No")
                      Report.m_Button_Ok.PerformClick()
                      Assert.Equal({"정보를 등록하시겠습니까?", "정보 등록이 완료되었습니다.", "계속 신고하시겠습니까?"}, Messages)
                      Assert.True(Report.IsDisposed)

                      Dim Stored As String = Directory.GetDirectories(Center.Data, "report-*").Single()
                      Dim Fields As Dictionary(Of String, String) = File.ReadAllLines(Path.Combine(Stored, "report.txt")).
                          ToDictionary(Function(Line) Line.Split("="c)(0), Function(Line) Line.Substring(Line.IndexOf("="c) + 1))
                      Assert.Equal("홍길동", Fields("proposer"))
                      Assert.Equal("19900506", Fields("birthdate"))
                      Assert.Equal(Code, Fields("sex"))
                      Assert.Equal("http://bad.example/page?a=1&b=2", Fields("url"))
                      Assert.Equal("불법 도박 사이트 신고", Fields("subject"))
                      Assert.Equal("도박 광고가 ''계속'' 올라옵니다.", Fields("cont"))
                      For Index As Integer = 0 To 1
                          Assert.Equal(Path.GetFileName(Files(Index)), Fields("upload_filename" & Index))
                          Assert.Equal(File.ReadAllBytes(Files(Index)), File.ReadAllBytes(Path.Combine(Stored, Fields("upload_realname" & Index))))
                      Next
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ReportChecksShowTheirMessages()
        Using Center As New ReportCenterStub()
            RunUi(Sub()
                      StoreProfile(ValidProfile())
                      GetServerConfig()
                      Dim Good As String = Evidence("good.txt", 10)
                      Dim Gone As String = Evidence("gone.txt", 10)
                      Dim Report As New frmApplicationReport()
                      Report.Show()
                      Dim DropOnly As Action(Of String) =
                          Sub(Path)
                              Report.m_ListView.Items.Clear()
                              Drop(Report, Path)
                          End Sub
                      Dim Cases As Action() = {
                          Sub() Report.m_CcTextBox_Url.Text = "",
                          Sub()
                              Report.m_CcTextBox_Url.Text = "http://bad.example/"
                              Report.m_CcTextBox_Title.Text = " "
                          End Sub,
                          Sub() Report.m_CcTextBox_Title.Text = "제목",
                          Sub() Report.m_CcTextBox_Contents.Text = "내용",
                          Sub()
                              Drop(Report, Gone)
                              File.Delete(Gone)
                          End Sub,
                          Sub() DropOnly(Evidence("empty.txt", 0)),
                          Sub() DropOnly(Evidence(New String("가"c, 51) & ".txt", 10)),
                          Sub() DropOnly(Evidence("big.bin", 30000001)),
                          Sub()
                              DropOnly(Good)
                              g_URL_Data_Insert = Center.Url("notice.txt")
                          End Sub,
                          Sub()
                              g_URL_Data_Insert = Center.Url("insert")
                              g_URL_File_Upload = "http://127.0.0.1:" & FreePort() & "/ibb/upload"
                          End Sub}
                      Dim Checked As New List(Of String)
                      For Each BadInput As Action In Cases
                          BadInput()
                          Answer("Yes", "OK", "Yes")
                          Report.m_Button_Ok.PerformClick()
                          Checked.Add(Messages.First(Function(Text) Text <> "정보를 등록하시겠습니까?"))
                      Next
                      Assert.Equal({"신고 URL을 입력하세요.", "신고 제목을 입력하세요.", "신고 내용을 입력하세요.", "증거 자료를 입력하세요."}, Checked.Take(4))
                      Assert.Equal(Gone & " 파일을 찾을 수 업습니다.", Checked(4))
                      Assert.EndsWith("파일은 크기가 0바이트이므로 등록할 수 없습니다.", Checked(5))
                      Assert.EndsWith("파일 이름의 길이가 최대 허용치인 150바이트를 초과합니다.", Checked(6))
                      Assert.EndsWith("파일의 크기가 최대 허용치인 30,000,000바이트를 초과합니다.", Checked(7))
                      Assert.StartsWith("신고 정보 등록에 실패하였습니다!" & vbCrLf & "0" & vbLf & "불법 유해정보 민원 신고센터 공지사항", Checked(8))
                      Assert.Contains("Connection refused", Checked(9))
                      Assert.Equal({Good}, Listed(Report))

                      Answer("OK")
                      Drop(Report, Good)
                      Assert.Equal({Good & " 파일은 이미 추가된 파일입니다."}, Messages)
                      Drop(Report, Enumerable.Range(0, 10).Select(Function(Index) Evidence("more" & Index & ".txt", 5)).ToArray())
                      Answer("OK")
                      Raise(Report.m_LinkLabel_Append, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                      Assert.Equal({"증거자료는 10개 이내로 제한됩니다."}, Messages)
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EvidenceListTicksAllUnticksAllAndRemovesTheTickedAfterYes()
        RunUi(Sub()
                  Dim Files As String() = {Evidence("a.txt", 3), Evidence("b.txt", 3), Evidence("c.txt", 3)}
                  Dim Report As New frmApplicationReport()
                  Report.Show()
                  Drop(Report, Files)
                  Dim Menu As ContextMenuStrip = Report.m_ListView.ContextMenuStrip
                  Dim Offered As New List(Of String)
                  Dim Click As Func(Of String, Integer) =
                      Function(Item)
                          Menu.Show(Report.m_ListView, Point.Empty)
                          Offered.Add(String.Join(" ", Menu.Items.OfType(Of ToolStripMenuItem)().Where(Function(x) x.Enabled).Select(Function(x) x.Text)))
                          Menu.Items(Item).PerformClick()
                          Return Report.m_ListView.CheckedItems.Count
                      End Function
                  Assert.Equal(3, Click("m_ToolStripMenuItem_SelectAll"))
                  Assert.Equal(0, Click("m_ToolStripMenuItem_DeselectAll"))
                  Assert.Equal({"전체 선택(&A) 파일 추가(&P).", "전체 선택 해제(&D) 파일 추가(&P). 파일 삭제(&R)"}, Offered)
                  Report.m_ListView.Items(1).Checked = True
                  Answer("No")
                  Raise(Report.m_LinkLabel_Remove, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                  Assert.Equal(3, Report.m_ListView.Items.Count)
                  Answer("Yes")
                  Raise(Report.m_LinkLabel_Remove, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                  Assert.Equal({"선택한 1개 파일을 삭제하시겠습니까?"}, Messages)
                  Assert.Equal({Files(0), Files(2)}, Listed(Report))
              End Sub)
    End Sub

    <Fact>
    Public Sub WebPageCaptureAttachesTheConfirmedPictureOnly()
        Using Center As New ReportCenterStub()
            RunUi(Sub()
                      Dim Report As New frmApplicationReport()
                      Report.Show()
                      Dim Capture As Action(Of String, String) =
                          Sub(Url, Button)
                              Report.m_CcTextBox_Url.Text = Url
                              If Button Is Nothing Then Answer("OK") Else Steps(OnForm(Of frmApplicationPaint)(Sub(Preview)
                                                                       Messages.Add(Preview.m_Button_Ok.Text & " " & Preview.Image.Height)
                                                                       If Button = "OK" Then Preview.m_Button_Ok.PerformClick() Else Preview.m_Button_Cancel.PerformClick()
                                                                   End Sub))
                              Raise(Report.m_LinkLabel_Capture, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                          End Sub
                      Capture(Center.Url("center.html"), "Cancel")
                      Assert.Empty(Listed(Report))
                      Capture(Center.Url("center.html").Replace("http:", "HTTP:"), "OK")
                      Assert.Equal({"확인(&R) 788"}, Messages)
                      Assert.Matches("IBB-\d{14}\.jpg$", Listed(Report).Single())
                      Assert.True(File.Exists(Listed(Report).Single()))
                      Capture("http://[bad", Nothing)
                      Assert.Equal({"URL 형식이 바르지 않습니다."}, Messages)
                      Capture(Center.Url("missing.html"), Nothing)
                      Assert.Equal({"캡쳐할 수 없는 페이지 입니다."}, Messages)
                      Capture("", Nothing)
                      Assert.Empty(Messages)
                      Assert.Single(Listed(Report))
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ReportWindowComesBackWhereItWasLeft()
        RunUi(Sub()
                  ResetProfile()
                  Dim Report As New frmApplicationReport()
                  Report.Show()
                  Report.Location = New Point(77, 66)
                  Report.Size = New Size(620, 640)
                  Report.Close()
                  Dim Again As New frmApplicationReport()
                  Again.Show()
                  Assert.Equal(New Rectangle(77, 66, 620, 640), Again.Bounds)
              End Sub)
    End Sub

    <Theory>
    <InlineData("Report")>
    <InlineData("Capture")>
    Public Sub WithoutAProfileTheMenuSendsTheUserToTheSettings(ByVal Item As String)
        RunUi(Sub()
                  ResetProfile()
                  Dim Main As New frmApplicationMain()
                  Dim Asked As Boolean
                  Steps(Press("OK"), OnForm(Of frmApplicationValidation)(Sub(Check)
                                                                            Asked = True
                                                                            Check.m_Button_Cancel.PerformClick()
                                                                        End Sub))
                  Call If(Item = "Report", Main.m_ToolStripMenuItem_Report, Main.m_ToolStripMenuItem_Capture).PerformClick()
                  Assert.Equal({"환경설정이 수행되지 않았거나 환경설정에 오류가 있습니다. 확인 후 이용하시기 바랍니다."}, Messages)
                  Assert.True(Asked)
                  Assert.Null(OpenForm(Of frmApplicationReport)())
                  Main.m_NotifyIcon.Dispose()
              End Sub)
    End Sub
End Class
