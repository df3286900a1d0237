Imports System.IO

Public Class ReportCenterTests
    <Fact>
    Public Sub StartLoadsTheServerListWithoutStrayCarriageReturns()
        Using Center As New ReportCenterStub()
            Assert.True(GetServerConfig())
            Dim Addresses As String() = {g_URL_Center, g_URL_Help, g_URL_Person, g_URL_Notice, g_URL_Data_Insert, g_URL_File_Upload, _
                                         g_URL_rName, g_URL_iName, g_URL_iNameDst, g_URL_Zip, g_URL_Result}
            Assert.Equal(Center.Url("center.html"), g_URL_Center)
            Assert.Equal(Center.Url("result.html"), g_URL_Result)
            Assert.All(Addresses, Sub(Address) Assert.StartsWith(Center.Url(""), Address))
            Assert.All(Addresses, Sub(Address) Assert.DoesNotContain(vbCr, Address))
        End Using
    End Sub

    <Theory>
    <InlineData(vbCrLf)>
    <InlineData(vbLf)>
    Public Sub NoticeReadsTheFlagAndTheWholeText(ByVal NewLine As String)
        Using Center As New ReportCenterStub()
            File.WriteAllText(Path.Combine(Center.Data, "notice.txt"), "1" & NewLine & "첫째 줄" & NewLine & "둘째 줄")
            Assert.True(GetServerConfig())
            Dim Notice As NoticeProfileStructure
            Assert.True(GetNoticeProfile(Notice))
            Assert.Equal(1, Notice.IsExpired)
            Assert.Equal("첫째 줄" & vbCrLf & "둘째 줄", Notice.Contents)
        End Using
    End Sub
End Class
