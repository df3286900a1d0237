Public Class TrayTests
    Private Shared Function Search(ByVal Finder As frmZipAddressFinder, ByVal Sido As Integer, ByVal Style As Integer, ByVal Text As String) As String()
        Finder.m_ComboBox.SelectedIndex = Sido
        Finder.m_ComboBox_Zip.SelectedIndex = Style
        Finder.m_CcTextBox.Text = Text
        Raise(Finder.m_LinkLabel, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        Return Finder.m_ListView.Items.Cast(Of ListViewItem).Select(Function(Row) Row.Text & " " & Row.SubItems(1).Text).ToArray()
    End Function

    <Fact>
    Public Sub AddressSearchListsTheCentersRowsAndFillsTheSettings()
        Using Center As New ReportCenterStub()
            RunUi(Sub()
                      ResetProfile()
                      GetServerConfig()
                      Dim Found As String() = Nothing, Other As String() = Nothing, Lot As String = Nothing
                      Dim NoSido As String() = Nothing, NoText As String() = Nothing, NoRows As String() = Nothing
                      Steps(OnForm(Of frmZipAddressFinder)(Sub(Finder)
                                                               Found = Search(Finder, 1, 0, "새빛")
                                                               Answer("OK")
                                                               NoRows = Search(Finder, 1, 0, "없는길").Concat(Messages).ToArray()
                                                               Other = Search(Finder, 1, 1, "누리동")
                                                               Finder.m_ListView.Items(0).Selected = True
                                                               Raise(Finder.m_ListView, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                                               Lot = Finder.m_Label_Zip.Text
                                                               NoText = Search(Finder, 1, 0, "")
                                                               Answer("OK")
                                                               NoSido = Search(Finder, 0, 0, "새빛")
                                                               Finder.m_ListView.Items(1).Selected = True
                                                               Raise(Finder.m_ListView, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                                                           End Sub))
                      Dim Settings As New frmApplicationOption()
                      Settings.Show()
                      Raise(Settings.m_LinkLabel_Find, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                      Assert.Equal({"03100 서울특별시 종로구 새빛로 12 (가온동)", "03101 서울특별시 종로구 새빛로 48 (가온동)"}, Found)
                      Assert.Equal({"04520 서울특별시 중구 누리동 22-1", "04521 서울특별시 중구 누리동 40-6"}, Other)
                      Assert.Equal("도로명주소:서울특별시 중구 한울길 7 (누리동)", Lot)
                      Assert.Equal(Other, NoText)
                      Assert.Equal({"조건에 해당하는 데이터가 존재하지 않습니다."}, NoRows)
                      Assert.Equal({"시/도를 선택하여주세요."}, Messages)
                      Assert.Equal("04521", Settings.m_CcTextBox_AddressZip.Text)
                      Assert.Equal("서울특별시 중구 한울길 31 (누리동)", Settings.m_CcTextBox_AddressMain.Text)

                      Settings.m_CcTextBox_AddressSub.Text = "2층"
                      Answer("Yes")
                      Raise(Settings.m_LinkLabel_Reset, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                      Assert.Equal("", Settings.m_CcTextBox_AddressZip.Text & Settings.m_CcTextBox_AddressMain.Text & Settings.m_CcTextBox_AddressSub.Text)
                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndClosesItselfAfterFiveSeconds()
        RunUi(Sub()
                  Dim About As New frmApplicationAbout()
                  Dim Version As String = Nothing
                  Steps(OnForm(Of frmApplicationAbout)(Sub(Shown) Version = Shown.m_Label_Version.Text))
                  Dim Started As Date = Now
                  About.ShowDialog()
                  Assert.InRange((Now - Started).TotalSeconds, 4.5, 8)
                  Assert.Contains("1.0.0.0", Version)
              End Sub)
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoKeepsTheProgramAndItsTrayIcon()
        RunUi(Sub()
                  Dim Main As New frmApplicationMain()
                  Main.Show()
                  Answer("No")
                  Main.m_ToolStripMenuItem_Exit.PerformClick()
                  Assert.Equal({"프로그램을 종료하시겠습니까?"}, Messages)
                  Assert.False(Main.IsDisposed)
                  Assert.True(Main.m_NotifyIcon.Visible)
              End Sub)
    End Sub
End Class
