' ReportCenter: a local stand-in for the report center's web server, so that SeldaNor can run and
' be tested on this machine. It is not the center's software; it does the same work from files.
'
'   mono ReportCenter.exe <port> <data folder> [identity as name-1-number]
'
' It listens on 127.0.0.1 and serves under /ibb/: the server list, the notice, report insertion
' and file upload, the address search, the identity check pages and the center's pages. The
' notice and the address rows come from notice.txt and zip.txt in the data folder when they are
' there, else from the files shipped beside this program; each report is stored in a folder of
' its own in the data folder, with its uploaded files. Every request is logged with its outcome.
Imports System.Web

Module Program
    ' The fields that SeldaNor sends with every report.
    Private ReadOnly m_Required As String() = {"proposer", "party_name", "is_party", "password", "birthdate", "pw_hint", _
        "pw_answer", "iPin", "phone", "mobile", "email", "zip", "addr1", "addr2", "reply_email", "reply_sms", "reply_paper", _
        "url", "subject", "cont"}
    ' The fields that come percent-encoded as EUC-KR; the others come raw in Encoding.Default.
    Private ReadOnly m_EucKrFields As String() = {"url", "subject", "cont"}
    Private ReadOnly m_Shipped As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly m_Uploads As New Dictionary(Of String, String) ' upload_realname -> report folder
    Private m_Base As String
    Private m_Data As String
    Private m_Identity As String

    Sub Main(ByVal Args As String())
        m_Base = "http://127.0.0.1:" & Args(0) & "/ibb/"
        m_Data = Path.GetFullPath(Args(1))
        m_Identity = If(Args.Length > 2, Args(2), "")
        Directory.CreateDirectory(m_Data)
        Dim Listener As New HttpListener()
        Listener.Prefixes.Add(m_Base)
        Listener.Start()
        Console.WriteLine("listening on " & m_Base)
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Outcome As String
            Try
                Outcome = Handle(Context)
            Catch ex As Exception
                Outcome = Reply(Context, 500, ex.Message)
            End Try
            Console.WriteLine(Context.Request.HttpMethod & " " & Context.Request.Url.AbsolutePath & " -> " & Outcome)
        Loop
    End Sub

    Private Function Handle(ByVal Context As HttpListenerContext) As String
        Dim Name As String = Context.Request.Url.AbsolutePath.Substring("/ibb/".Length)
        Select Case Name
            Case "server.txt"
                ' g_URL_Center, Help, Person, Notice, Data_Insert, File_Upload, rName, iName, iNameDst, Zip, Result
                Dim Paths As String() = {"center.html", "help.html", "person.html", "notice.txt", "insert", "upload", _
                                         "rname", "iname", "inamedst", "zip", "result.html"}
                Return Reply(Context, 200, String.Join(vbLf, Paths.Select(Function(Item) m_Base & Item)) & vbLf)
            Case "notice.txt"
                Return Reply(Context, 200, File.ReadAllText(DataFile("notice.txt")))
            Case "insert"
                Return Insert(Context)
            Case "upload"
                Return Upload(Context)
            Case "zip"
                Return Zip(Context)
            Case "rname", "iname"
                ' The identity check itself is a sign-in service: it answers at once with the result page.
                Context.Response.Redirect(m_Base & "inamedst")
                Context.Response.Close()
                Return "302 inamedst"
            Case "inamedst"
                Return Reply(Context, 200, "TORBEVIK_IBB" & vbCr & If(m_Identity.Length = 0, "FAIL" & vbCr, "OK" & vbCr & m_Identity))
            Case Else
                Dim Page As String = Path.Combine(m_Shipped, "www", Path.GetFileName(Name))
                If Not File.Exists(Page) Then Return Reply(Context, 404, "not found")
                Return Reply(Context, 200, File.ReadAllText(Page), "text/html")
        End Select
    End Function

    Private Function Insert(ByVal Context As HttpListenerContext) As String
        Dim Fields As Dictionary(Of String, String) = ReadForm(Context)
        Dim Missing As String() = m_Required.Where(Function(Key) Not Fields.ContainsKey(Key)).ToArray()
        If Missing.Length > 0 Then Return Reply(Context, 200, "필수 항목이 없습니다: " & String.Join(", ", Missing), Encoding:=Encoding.Default)

        Dim Folder As String = Path.Combine(m_Data, "report-" & (Directory.GetDirectories(m_Data, "report-*").Length + 1).ToString("0000"))
        Directory.CreateDirectory(Folder)
        File.WriteAllLines(Path.Combine(Folder, "report.txt"), Fields.Select(Function(Field) Field.Key & "=" & Field.Value))
        For Each Field As KeyValuePair(Of String, String) In Fields
            If Field.Key.StartsWith("upload_realname") Then m_Uploads(Field.Value) = Folder
        Next
        Return Reply(Context, 200, "OK", Encoding:=Encoding.Default)
    End Function

    Private Function Upload(ByVal Context As HttpListenerContext) As String
        Dim RealName As String = Context.Request.QueryString("upload_realname")
        If RealName Is Nothing OrElse Not m_Uploads.ContainsKey(RealName) Then Return Reply(Context, 404, "unknown upload_realname")

        ' One multipart part: its bytes run from the blank line after its headers to the closing boundary.
        Dim Body As Byte() = ReadBody(Context)
        Dim Boundary As String = Context.Request.ContentType.Split({"boundary="}, StringSplitOptions.None)(1)
        Dim Start As Integer = IndexOf(Body, Encoding.ASCII.GetBytes(vbCrLf & vbCrLf), 0) + 4
        Dim Finish As Integer = IndexOf(Body, Encoding.ASCII.GetBytes(vbCrLf & "--" & Boundary), Start)
        If Start < 4 OrElse Finish < 0 Then Return Reply(Context, 400, "not a multipart upload")
        Dim Target As String = Path.Combine(m_Uploads(RealName), Path.GetFileName(RealName))
        Using Output As New FileStream(Target, FileMode.Create)
            Output.Write(Body, Start, Finish - Start)
        End Using
        Return Reply(Context, 200, "OK " & (Finish - Start) & " bytes")
    End Function

    Private Function Zip(ByVal Context As HttpListenerContext) As String
        ' Rows are "zip/////common part/////road-name part/////lot-number part"; c=n searches the
        ' road-name part, c=o the lot-number part, within the 시/도 that starts the common part.
        Dim Query As Dictionary(Of String, String) = ReadForm(Context)
        Dim Part As Integer = If(Query("c") = "n", 2, 3)
        Dim Rows = File.ReadAllLines(DataFile("zip.txt")).Where(Function(Row)
                                                                     Dim Parts As String() = Split(Row, "/////")
                                                                     Return Parts.Length = 4 AndAlso Parts(1).StartsWith(Query("sido")) AndAlso Parts(Part).Contains(Query("addr"))
                                                                 End Function)
        Return Reply(Context, 200, String.Join(vbCrLf, Rows), Encoding:=Encoding.Default)
    End Function

    Private Function ReadForm(ByVal Context As HttpListenerContext) As Dictionary(Of String, String)
        Dim Fields As New Dictionary(Of String, String)
        For Each Pair As String In Encoding.Default.GetString(ReadBody(Context)).Split("&"c)
            Dim Parts As String() = Pair.Split({"="c}, 2)
            If Parts.Length < 2 Then Continue For
            Fields(Parts(0)) = If(m_EucKrFields.Contains(Parts(0)), HttpUtility.UrlDecode(Parts(1), Encoding.GetEncoding("euc-kr")), Parts(1))
        Next
        Return Fields
    End Function

    Private Function ReadBody(ByVal Context As HttpListenerContext) As Byte()
        Using Buffer As New MemoryStream
            Context.Request.InputStream.CopyTo(Buffer)
            Return Buffer.ToArray()
        End Using
    End Function

    Private Function IndexOf(ByVal Data As Byte(), ByVal Pattern As Byte(), ByVal From As Integer) As Integer
        For Index As Integer = From To Data.Length - Pattern.Length
            Dim Matched As Integer = 0
            Do While Matched < Pattern.Length AndAlso Data(Index + Matched) = Pattern(Matched)
                Matched += 1
            Loop
            If Matched = Pattern.Length Then Return Index
        Next
        Return -1
    End Function

    Private Function DataFile(ByVal Name As String) As String
        Dim Own As String = Path.Combine(m_Data, Name)
        Return If(File.Exists(Own), Own, Path.Combine(m_Shipped, Name))
    End Function

    Private Function Reply(ByVal Context As HttpListenerContext, ByVal Status As Integer, ByVal Text As String, _
                           Optional ByVal ContentType As String = "text/plain", Optional ByVal Encoding As Encoding = Nothing) As String
        If Encoding Is Nothing Then Encoding = New UTF8Encoding(False)
        Dim Bytes As Byte() = Encoding.GetBytes(Text)
        Context.Response.StatusCode = Status
        Context.Response.ContentType = ContentType & "; charset=" & Encoding.WebName
        Context.Response.ContentLength64 = Bytes.Length
        Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
        Context.Response.Close()
        Return Status & " " & Text.Split({vbCr, vbLf}, StringSplitOptions.None)(0)
    End Function
End Module
