Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.Win32

Module mdlDefinitions
    ''' <summary>
    ''' One attached file of a process record, carrying who wrote it, when, whether it is valid, and
    ''' the related file name and size; ReportProcessProfileScheme keeps these in its ProcessFile
    ''' array.
    ''' </summary>
    Public Structure CommonProcessFileScheme
        'file 구분
        Public Key As Integer 'File Key

        'process 구분
        Public ProcessKey As Integer 'Process Key
        Public RouteKey As Integer 'Route Key

        'file 내용
        Public FileKey As Integer 'File Key
        Public Path As String 'File Path
        Public Value As String 'File Value

        'process 작성
        Public UserKey As Integer 'User Key
        Public UserId As String 'User Id
        Public UserName As String 'User Name
        Public DateTime As String 'Date Time

        'File Validity
        Public Validity As Integer 'File Validity

        '사용자명세
        Public Up_Value As String 'File Name of 사용자명세
        Public Up_Size As String 'File Size of 사용자명세
    End Structure

    ''' <summary>
    ''' Filled by GetNoticeProfile, which puts the first line of the notice text in IsExpired
    ''' (converted to Integer) and all remaining text in Contents.
    ''' </summary>
    Public Structure NoticeProfileStructure
        Public IsExpired As Integer
        Public Contents As String
    End Structure

    ''' <summary>
    ''' A full report record, holding the applicant, the report contents, each processing stage with
    ''' its user and time, the workflow state and the attached files in ProcessFile.
    ''' </summary>
    Public Structure ReportProcessProfileScheme
        'process 구분
        Public Key As Integer 'Process Key
        Public CounselKey As Integer 'Counsel Key
        Public ExaminationKey As Integer 'Examination Key
        Public DeliberationKey As Integer 'Deliberation Key

        '신청인내용
        Public AwarenessKey As Integer 'Awareness Key
        Public LanguageKey As Integer 'Language Key
        Public RequestedByOrganization As Integer
        Public OrganizationKey As Integer 'Organization Key
        Public OrganizationName As String 'Organization Name
        Public Name As String 'Name
        Public BirthDate As String 'birth date
        Public iPin As String '아이핀번호
        Public SexKey As Integer 'Sex Key
        Public AgesKey As Integer 'Ages Key
        Public Password As String 'Password
        Public HintKey As Integer 'Hint Key
        Public Answer As String 'Answer
        Public Phone As String 'Phone
        Public Mobile As String 'Mobile
        Public Mail As String 'Mail
        Public NotifiedByMail As Integer 'Notified By Mail
        Public NotifiedBySms As Integer 'Notified By SMS
        Public NotifiedByLetter As Integer 'Notified By Letter
        Public AddressZip As String 'Address Zip Code
        Public AddressMain As String 'Address Main
        Public AddressSub As String 'Address Sub

        '신고내용
        Public Url As String 'URL
        Public UrlRefined As String 'Refined URL
        Public Title As String 'subject
        Public Contents As String 'content
        Public IpAddress As String 'IP Address
        Public DepartmentKey As Integer 'Department Key
        Public SectionKey As Integer 'Section Key
        Public InformationProviderKey As Integer 'Information Provider Key
        Public InformationProviderName As String 'Information Provider Name
        Public ViolationKey As Integer 'Violation Key
        Public ThemeKey As Integer 'Theme Key
        Public PatternKey As Integer 'Pattern Key
        Public CirculationKey As Integer 'Circulation Key
        Public NetworkKey As Integer 'Network Key
        Public LocationKey As Integer 'Location Key
        Public ReportDecisionKey As Integer 'Report Decision Key
        Public ReportResultKey As Integer 'Report Result Key
        Public Conclusion As String 'Conclusion
        Public IsUrgent As Integer '긴급요청 Flag
        Public IsCautious As Integer '유의요청 Flag
        Public DateRegistered As String 'Date Registered
        Public IsDeferment As Integer 'Is Deferment
        Public DefermentCount As Integer 'Deferment Count
        Public IsWithdrawn As Integer 'withdrawn
        Public ExaminationDecisionKey As Integer 'Examination Decision Key
        Public ExaminationResultKey As Integer 'Examination Result Key
        Public DeliberationDecisionKey As Integer 'Deliberation Decision Key
        Public DeliberationResultKey As Integer 'Deliberation Result Key
        Public DeliberationGroundKey As Integer 'Deliberation Ground Key
        Public DeliberationStatuteKey As Integer 'Deliberation Statute Key
        Public DeliberationOrdinanceKey As Integer 'Deliberation Ordinance Key
        Public TermKey As Integer 'Term Key
        Public Keyword As String 'Keyword
        Public Remark As String 'Remark
        Public MessageTransferred As String 'Message Transferred
        Public MessageReceived As String 'Message Received

        '신청인입력
        Public UserKeyRegistered As Integer 'User Key Registered
        Public UserIdRegistered As String 'User Id Registered
        Public UserNameRegistered As String 'User Name Registered
        Public DatetimeRegistered As String 'Datetime Registered

        '상담처리
        Public UserKeyConducted As Integer 'User Key Conducted
        Public UserIdConducted As String 'User Id Conducted
        Public UserNameConducted As String 'User Name Conducted
        Public DatetimeConducted As String 'Datetime Conducted

        '심의처리
        Public UserKeyTransferred As Integer 'User Key Reviewed
        Public UserIdTransferred As String 'User Id Reviewed
        Public UserNameTransferred As String 'User Name Reviewed
        Public DatetimeTransferred As String 'Datetime Reviewed

        '심사처리
        Public UserKeyFinalized As Integer 'User Key Finalized
        Public UserIdFinalized As String 'User Id Finalized
        Public UserNameFinalized As String 'User Name Finalized
        Public DatetimeFinalized As String 'Datetime Finalized

        'Workflow
        Public WorkflowKeyReserved As Integer '유보 이전 Workflow Key
        Public WorkflowKey As Integer 'Workflow Key
        Public Validity As Integer 'Validity

        'File Path
        Public ProcessFile() As CommonProcessFileScheme
    End Structure

    Public Structure ServerConfigurationStructure
        Public Address As String
        Public Port As Integer
    End Structure

    ''' <summary>
    ''' Profile filled by GetUserProfile from the encrypted registry values Option01 to Option18;
    ''' for PetitionType, Sex and Ages, 0 means unset or out of range, which IsConfigured rejects.
    ''' </summary>
    Public Structure UserProfileStructure
        '유해정보 신고
        Public PetitionType As Integer
        Public OrganizationName As String
        Public Name As String
        Public Sex As Integer
        Public Ages As Integer
        Public BirthDate As String
        Public NotifiedByMail As Boolean
        Public NotifiedBySms As Boolean
        Public NotifiedByLetter As Boolean

        '사용자 계정
        Public Password As String
        Public HintKey As Integer
        Public Answer As String
        Public iPin As String

        '주소
        Public AddressZip As String
        Public AddressMain As String
        Public AddressSub As String

        '연락처
        Public Phone As String
        Public Mobile As String
        Public Mail As String
    End Structure

    Private Const m_def_ServerConfig As String = "http://www.reportcenter.example/ibb/server2.txt"
    ''' <summary>
    ''' Registry path under HKEY_CURRENT_USER used by every profile, password and authentication
    ''' method; Option00 holds the encrypted password and Option01 onward hold the encrypted profile
    ''' fields and their check values.
    ''' </summary>
    Public g_OptionSettingsRegistryKey As String 'Option Settings Registry Key
    ''' <summary>
    ''' LoadSettings and SaveSettings append the form's Name to this path, so each form keeps its
    ''' own position and size subkey.
    ''' </summary>
    Public g_WindowSettingsRegistryKey As String 'Window Settings Registry Key

    Public Const g_def_AwarenessKey As Integer = 2 'Awareness Key
    Public Const g_def_FileNameMaxLength As Integer = 150 'File Name Maximum Length
    Public Const g_def_FileUploadMaxSize As Integer = 30000000 'File Upload Maximum Size
    Public Const g_def_LanguageKey As Integer = 1 '국문
    ''' <summary>
    ''' Not enforced by SetPassword or IsValidPassword, which accept any non-empty text.
    ''' </summary>
    Public Const g_def_MinimumPasswordLength As Integer = 6 'Minimum Password Length
    ''' <summary>
    ''' Passed to SecureEncrypt and SecureDecrypt, which use only its first 8 characters; with fewer
    ''' characters every encryption and decryption returns False.
    ''' </summary>
    Public Const g_def_SecureKey As String = "CHANGEME" 'Secure Key

    ''' <summary>
    ''' Compared exactly, without trimming, against the stored name by CheckUserName.
    ''' </summary>
    Public g_Name As String = "" '신고인명
    Public g_Birthdate As String = "" '생년월일
    ''' <summary>
    ''' GetUserProfile copies g_IpinNo into the profile only while this flag is True; the number is
    ''' never read from the registry.
    ''' </summary>
    Public g_Ipin As Boolean = False '아이핀 인증 완료 여부
    Public g_IpinNo As String = "" '아이핀 번호
    Public g_URL_Center As String = ""
    Public g_URL_Help As String = ""
    Public g_URL_Person As String = ""
    Public g_URL_Notice As String = ""
    Public g_URL_Data_Insert As String = ""
    Public g_URL_File_Upload As String = ""
    Public g_URL_rName As String = ""
    Public g_URL_iName As String = ""
    Public g_URL_iNameDst As String = ""
    Public g_URL_Zip As String = ""
    Public g_URL_Result As String = ""
    ''' <summary>
    ''' Set by GetUserProfile from Option19, or from the OS version when that value is neither
    ''' "true" nor "false".
    ''' </summary>
    Public g_Capture As Boolean = False
    Public Const g_def_ApplicationRegistryKey As String = "Software\BRADARO\IBB\" 'Application Registry Key
    Public Const g_def_OptionSettingsRegistryKey As String = "\Settings\Option\" 'Option Settings Registry Key
    Public Const g_def_WindowSettingsRegistryKey As String = "\Settings\Window\" 'Window Settings Registry Key
    ''' <summary>
    ''' Shared by SecureEncrypt and SecureDecrypt; because it is fixed, the same text always
    ''' encrypts to the same Base64 string, which IsValidPassword and IsAuthenticated rely on when
    ''' they compare ciphertexts. Changing it makes every stored value unreadable.
    ''' </summary>
    Private m_InitializationVector As Byte() = {0, 0, 0, 0, 0, 0, 0, 0}

    Public Function HttpDownloadString(ByVal Address As String, ByVal Port As Integer, ByVal Path As String, ByVal IsHttps As Boolean, ByVal IgnoreCertificate As Boolean) As String
        HttpDownloadString = ""

        'Checking Address and Path
        Dim PeerAddress As String = Address.Trim, PeerPort As String = Port.ToString.Trim, ObjectPath As String = Path.Trim
        ' A blank address returns "" before any request is made.
        If PeerAddress.Length = 0 Then Exit Function

        '서버주소 설정
        Dim RequestUri As String = IIf(IsHttps, "https://", "http://") & PeerAddress & ":" & PeerPort & ObjectPath

        '문자열 얻기
        Try
            Dim Request As HttpWebRequest = CType(WebRequest.Create(RequestUri), HttpWebRequest)

            '인증서 검증 설정
            If IsHttps Then
                ' The callback is set on this request only, and only when both HTTPS and
                ' IgnoreCertificate are requested; other requests keep normal certificate
                ' validation.
                If IgnoreCertificate Then Request.ServerCertificateValidationCallback = New RemoteCertificateValidationCallback(AddressOf mdlDatabase.CertificationCallback)
            End If

            Using Response As WebResponse = Request.GetResponse()
                Dim TextEncoding As Encoding = Encoding.Default
                Try
                    ' Parsing the Content-Type header can throw on a missing or malformed value;
                    ' the empty Catch then keeps Encoding.Default. The StreamReader below may
                    ' still switch encoding if the body starts with a byte order mark.
                    Dim CharSet As String = New System.Net.Mime.ContentType(Response.ContentType).CharSet
                    If Not String.IsNullOrEmpty(CharSet) Then TextEncoding = Encoding.GetEncoding(CharSet)
                Catch
                End Try
                Using Reader As New StreamReader(Response.GetResponseStream(), TextEncoding, True)
                    HttpDownloadString = Reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            ' Any failure in the request or the read is shown to the user, and the result stays
            ' "".
            MsgBox(ex, MsgBoxStyle.Critical)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Downloads the configuration text and expects at least 11 lines in a fixed order. It first
    ''' splits on CRLF; if that yields 10 or fewer pieces, the file is treated as LF-only and split
    ''' again. If there are still fewer than 11 pieces, the index throws and False is returned, but
    ''' the globals assigned before the throw keep their new values. Lines after the 11th are
    ''' ignored.
    ''' </summary>
    Public Function GetServerConfig() As Boolean
        '서버설정 로드
        Dim Txt As String
        Dim Scheme As String()
        Try
            With New WebClient
                Txt = .DownloadString(My.Settings.ServerConfig)
                .Dispose()
            End With
            Scheme = Split(Txt, vbCrLf)
            ' An LF-only file of 11 lines splits on CRLF into a single piece, so it takes the Else
            ' branch and is split on LF into the 11 expected entries.
            If Scheme.Count > 10 Then
                g_URL_Center = Scheme(0)
                g_URL_Help = Scheme(1)
                g_URL_Person = Scheme(2)
                g_URL_Notice = Scheme(3)
                g_URL_Data_Insert = Scheme(4)
                g_URL_File_Upload = Scheme(5)
                g_URL_rName = Scheme(6)
                g_URL_iName = Scheme(7)
                g_URL_iNameDst = Scheme(8)
                g_URL_Zip = Scheme(9)
                g_URL_Result = Scheme(10)
            Else
                Scheme = Split(Txt, vbLf)
                g_URL_Center = Scheme(0)
                g_URL_Help = Scheme(1)
                g_URL_Person = Scheme(2)
                g_URL_Notice = Scheme(3)
                g_URL_Data_Insert = Scheme(4)
                g_URL_File_Upload = Scheme(5)
                g_URL_rName = Scheme(6)
                g_URL_iName = Scheme(7)
                g_URL_iNameDst = Scheme(8)
                g_URL_Zip = Scheme(9)
                g_URL_Result = Scheme(10)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Splits the notice into its first line and everything after it (Limit 2). A first line that
    ''' is not numeric fails the Integer conversion, and text with no line break leaves no
    ''' Scheme(1); in both cases False is returned.
    ''' </summary>
    Public Function GetNoticeProfile(ByRef Item As NoticeProfileStructure) As Boolean
        '공지사항 로드
        Dim Txt As String
        Dim Scheme As String()
        Try
            With New WebClient
                Txt = .DownloadString(g_URL_Notice)
                .Dispose()
            End With
            Scheme = Split(Txt, vbCrLf, Limit:=2)
            If Scheme.Count = 2 Then
                Item.IsExpired = Scheme(0)
                Item.Contents = Scheme(1)
            Else
                ' The LF-only fallback turns the remaining LF breaks into CRLF so the contents
                ' display with proper line breaks.
                Scheme = Split(Txt, vbLf, Limit:=2)
                Item.IsExpired = Scheme(0)
                Item.Contents = Scheme(1).Replace(vbLf, vbCrLf)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes every value under the option key, including the password in Option00 and the check
    ''' values, but keeps the key itself. Afterwards PasswordInitialized and IsConfigured return
    ''' False.
    ''' </summary>
    Public Sub InitializeUserProfile()
        '사용자 계정 초기화
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey, writable:=True)
        If Settings Is Nothing Then Exit Sub
        With Settings
            Dim ValueName As String
            For Each ValueName In .GetValueNames()
                .DeleteValue(ValueName)
            Next
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Returns True when Option00 is non-empty. It only checks that the value is present and does
    ''' not decrypt it. If the key is missing, the key is created.
    ''' </summary>
    Public Function PasswordInitialized() As Boolean
        '사용자계정 초기화 여부 확인
        Dim Password As String
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey, writable:=True)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        With Settings
            Password = .GetValue("Option00", "").ToString()
            .Close()
        End With
        Return (Password.Length <> 0)
    End Function

    ''' <summary>
    ''' Reads Option01 to Option18 (index 0 of the arrays is unused) and decrypts each non-empty
    ''' value; any decryption failure returns False. Returns True when the stored name in Option03
    ''' is blank or equals g_Name exactly.
    ''' </summary>
    Public Function CheckUserName() As Boolean
        '초기화 된 이름과 비교
        Dim Registered As String()
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        With Settings
            '숨겨진 설정들 가져오기
            Dim Secured(18) As String
            Dim Item As Integer
            For Item = 1 To Secured.Count - 1
                ' Format with "00" produces two-digit value names, so item 3 reads "Option03".
                Secured(Item) = .GetValue("Option" & Format(Item, StrDup(2, "0")), "").ToString()
            Next
            .Close()

            '원래 값으로 돌려놓기
            ReDim Registered(Secured.Count - 1)
            For Item = 1 To Secured.Count - 1
                If Secured(Item).Length = 0 Then
                    Registered(Item) = Secured(Item)
                Else
                    If SecureDecrypt(g_def_SecureKey, Secured(Item), Registered(Item)) = False Then Return False
                End If
            Next
        End With
        If Registered(3).Length = 0 Or Registered(3) = g_Name Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Reads and decrypts Option01 to Option19, then maps each index to a field. Numeric fields are
    ''' parsed with IsNumeric and Val, and values outside the allowed range become 0. For example, a
    ''' stored Ages of "12" exceeds 9 and becomes 0, which IsConfigured then rejects. Any decryption
    ''' failure returns False before Item or g_Capture is touched.
    ''' </summary>
    Public Function GetUserProfile(ByRef Item As UserProfileStructure) As Boolean
        '사용자 계정 가져오기

        Dim Value As Integer
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        With Settings
            '숨겨진 설정들 가져오기
            Dim Secured(19) As String
            Dim Index As Integer
            For Index = 1 To Secured.Count - 1
                Secured(Index) = .GetValue("Option" & Format(Index, StrDup(2, "0")), "").ToString()
            Next
            .Close()

            '원래 값으로 돌려놓기
            Dim Registered(Secured.Count - 1) As String
            For Index = 1 To Secured.Count - 1
                If Secured(Index).Length = 0 Then
                    Registered(Index) = Secured(Index)
                Else
                    If SecureDecrypt(g_def_SecureKey, Secured(Index), Registered(Index)) = False Then Return False
                End If
            Next

            '유해정보신고
            If IsNumeric(Registered(1).Trim) Then Value = Val(Registered(1).Trim) Else Value = 0
            If Value < 0 Or Value > 2 Then Value = 0
            Item.PetitionType = Value
            Item.OrganizationName = Registered(2).Trim
            Item.Name = Registered(3).Trim
            If IsNumeric(Registered(4).Trim) Then Value = Val(Registered(4).Trim) Else Value = 0
            If Value < 0 Or Value > 2 Then Value = 0
            Item.Sex = Value
            If IsNumeric(Registered(5).Trim) Then Value = Val(Registered(5).Trim) Else Value = 0
            If Value < 0 Or Value > 9 Then Value = 0
            Item.Ages = Value
            ' An invalid birth date is replaced by the current date and time, so BirthDate is
            ' never empty after this method runs.
            If IsDate(Registered(6).Trim) Then Item.BirthDate = Registered(6).Trim Else Item.BirthDate = Now.ToString()
            If IsNumeric(Registered(7).Trim) Then Value = Val(Registered(7).Trim) Else Value = 0
            ' Only the number 1 counts as enabled; any other number or any non-numeric text gives
            ' False.
            Item.NotifiedByMail = Value = 1
            If IsNumeric(Registered(8).Trim) Then Value = Val(Registered(8).Trim) Else Value = 0
            Item.NotifiedBySms = Value = 1
            If IsNumeric(Registered(9).Trim) Then Value = Val(Registered(9).Trim) Else Value = 0
            Item.NotifiedByLetter = Value = 1

            '사용자계정
            Item.Password = Registered(10).Trim
            ' The hint key is not range-checked here; a negative value passes through and
            ' IsConfigured rejects it.
            If IsNumeric(Registered(11).Trim) Then Value = Val(Registered(11).Trim) Else Value = 0
            Item.HintKey = Value
            Item.Answer = Registered(12).Trim

            '주소
            Item.AddressZip = Registered(13).Trim
            Item.AddressMain = Registered(14).Trim
            Item.AddressSub = Registered(15).Trim

            '연락처
            Item.Phone = Registered(16).Trim
            Item.Mobile = Registered(17).Trim
            Item.Mail = Registered(18).Trim

            '아이핀 정보
            If g_Ipin Then
                Item.iPin = g_IpinNo
            Else
                Item.iPin = ""
            End If

            '이력저장
            If Registered(19).ToLower.Trim = "true" Then
                g_Capture = True
            ElseIf Registered(19).ToLower.Trim = "false" Then
                g_Capture = False
            Else
                If System.Environment.OSVersion.Version >= New Version(6, 1) Then
                    g_Capture = True
                Else
                    g_Capture = False
                End If
            End If

        End With
        Return True
    End Function

    ''' <summary>
    ''' Encrypts the password and writes it to Option00. An empty Expression makes SecureEncrypt
    ''' fail, so nothing is written and False is returned.
    ''' </summary>
    Public Function SetPassword(ByVal Expression As String) As Boolean
        '비밀번호 설정

        '사용자 계정에 저장
        Dim Data As String = ""
        If SecureEncrypt(g_def_SecureKey, Expression, Data) = False Then Return False
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey, writable:=True)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        With Settings
            .SetValue("Option00", Data, RegistryValueKind.String)
            .Close()
        End With
        Return True
    End Function

    ''' <summary>
    ''' Same check as the other overload, but the loaded profile is discarded.
    ''' </summary>
    Public Function IsConfigured() As Boolean
        '설치환경 점검
        Dim Item As UserProfileStructure
        Return IsConfigured(Item)
    End Function

    ''' <summary>
    ''' Loads the profile and requires the fields that are always mandatory. An organization name is
    ''' also required when PetitionType is 2, a full address when letters are enabled, a mobile
    ''' number for SMS, and a mail address for mail. Only after all of these pass does it run the
    ''' registry integrity check in IsAuthenticated.
    ''' </summary>
    Public Function IsConfigured(ByRef Item As UserProfileStructure) As Boolean
        '설치환경 점검

        '사용자 계정 기재 확인
        If GetUserProfile(Item) = False Then Return False

        '필수 기입사항 검토
        '유해정보 신고
        If Item.PetitionType = 0 Then Return False
        ' A nested single-line If, so the organization name is checked only for petition type 2.
        If Item.PetitionType = 2 Then If Item.OrganizationName.Length = 0 Then Return False
        If Item.Name.Length = 0 Then Return False
        If Item.Sex = 0 Then Return False
        If Item.Ages = 0 Then Return False
        If Item.BirthDate.Length = 0 Then Return False
        If Item.Password.Length = 0 Then Return False
        If Item.HintKey < 0 Then Return False
        If Item.Answer.Length = 0 Then Return False

        '주소
        If Item.NotifiedByLetter Then
            If Item.AddressZip.Length = 0 Or Item.AddressMain.Length = 0 Or Item.AddressSub.Length = 0 Then Return False
        End If

        '연락처
        If Item.NotifiedBySms Then If Item.Mobile.Length = 0 Then Return False
        If Item.NotifiedByMail And Item.Mail.Length = 0 Then Return False
        Return IsAuthenticated()
    End Function

    ''' <summary>
    ''' Reads Option01 to Option38. For each of Option01 to Option19 it requires a non-empty stored
    ''' string, encrypts that already encrypted string again, and requires Option(n+19) to equal the
    ''' result. For example, the text stored in Option05 must re-encrypt to exactly Option24.
    ''' Editing one value without its pair, or leaving any of the 19 values empty, returns False.
    ''' </summary>
    Private Function IsAuthenticated() As Boolean
        '인증되었는지 확인
        Dim Data As String
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        With Settings
            '숨겨진 설정들 가져오기
            Dim Secured(38) As String
            Dim Item As Integer
            For Item = 1 To Secured.Count - 1
                Secured(Item) = .GetValue("Option" & Format(Item, StrDup(2, "0")), "").ToString()
            Next
            .Close()

            '설정 확인
            For Item = 1 To 19
                '설정값이 존재하지 않으면...
                If Secured(Item).Length = 0 Then Return False

                '원본 문자열을 암호화 하고...
                Data = ""
                If SecureEncrypt(g_def_SecureKey, Secured(Item), Data) = False Then Return False

                '일치하지 않으면...
                If Secured(Item + 19) <> Data Then Return False
            Next
        End With
        Return True
    End Function

    ''' <summary>
    ''' Encrypts the candidate and compares the ciphertext with Option00, which works only because
    ''' encryption is deterministic. An empty candidate returns False.
    ''' </summary>
    Public Function IsValidPassword(ByVal Expression As String) As Boolean
        '비밀번호 확인

        '사용자 계정과 검토
        Dim Data As String = ""
        If SecureEncrypt(g_def_SecureKey, Expression, Data) = False Then Return False
        Dim Original As String
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_OptionSettingsRegistryKey, writable:=True)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        With Settings
            Original = .GetValue("Option00", "").ToString()
            .Close()
        End With
        Return (Data = Original)
    End Function

    ''' <summary>
    ''' Reads "x,y" from Location and "w,h" from Size under this form's subkey. A value is applied
    ''' only when it splits into exactly two parts. StartPosition is set to Manual so the saved
    ''' location is used when the form is shown. Nothing is done when the subkey is missing.
    ''' </summary>
    Public Sub LoadSettings(ByRef Form As Form)
        Dim Expression As String
        Dim Scheme As String()
        Dim Name As String = Form.Name

        Dim pLocation As New Point
        Dim pSize As New Size
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_WindowSettingsRegistryKey & Name)
        If Settings Is Nothing Then Exit Sub
        With Settings
            '윈도우 위치 설정
            Expression = .GetValue("Location", "")
            ' A non-zero Length converts to True, so an empty value is skipped.
            If Expression.Length Then
                Scheme = Expression.Split(","c)
                If Scheme.Count = 2 Then
                    ' The parts are converted to Integer implicitly; non-numeric text throws here,
                    ' and this method does not catch it.
                    pLocation.X = Scheme(0)
                    pLocation.Y = Scheme(1)
                    Form.StartPosition = FormStartPosition.Manual
                    Form.Location = pLocation
                End If
            End If

            '윈도우 크기 설정
            Expression = .GetValue("Size", "")
            If Expression.Length Then
                Scheme = Expression.Split(","c)
                If Scheme.Count = 2 Then
                    pSize.Width = Scheme(0)
                    pSize.Height = Scheme(1)
                    Form.Size = pSize
                End If
            End If

            .Close()
        End With
    End Sub

    Public Sub SaveSettings(ByRef Form As Form)
        Dim Name As String = Form.Name

        ' A minimized form reports a placeholder position and size, so nothing is saved in that
        ' state; maximized and normal states are saved as they are.
        If Form.WindowState = FormWindowState.Minimized Then Exit Sub
        Dim Settings As RegistryKey = Registry.CurrentUser.OpenSubKey(g_WindowSettingsRegistryKey & Name, writable:=True)
        If Settings Is Nothing Then Settings = Registry.CurrentUser.CreateSubKey(g_WindowSettingsRegistryKey & Name)
        With Settings
            .SetValue("Location", Form.Location.X.ToString() & "," & Form.Location.Y.ToString(), RegistryValueKind.String)
            .SetValue("Size", Form.Size.Width.ToString() & "," & Form.Size.Height.ToString(), RegistryValueKind.String)
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Splits a comma list, trims each entry, drops blank entries, and stores each remaining entry
    ''' after passing it through Db2SpecialCharacters. For example, " a, ,b," gives two items built
    ''' from "a" and "b" and returns True. When every entry is blank, Item is left as a one-element
    ''' array and False is returned; input that is entirely blank returns False without touching
    ''' Item.
    ''' </summary>
    Public Function RefineValues(ByVal Values As String, ByRef Item As String()) As Boolean
        If Values.Trim.Length = 0 Then Return False
        Dim ItemCount As Integer = -1
        Dim Scheme As String()
        Dim tValues As String, Iterator As Integer

        Scheme = Values.Split(","c)
        ReDim Item(0)
        For Iterator = 0 To Scheme.Count - 1
            tValues = Scheme(Iterator).Trim
            If tValues.Length Then
                ItemCount += 1
                ReDim Preserve Item(ItemCount)
                Item(ItemCount) = Db2SpecialCharacters(tValues)
            End If
        Next
        Return (ItemCount <> -1)
    End Function

    ''' <summary>
    ''' Drops the time of day and formats only the date as yyyy-MM-dd, first moving one day forward
    ''' if ToNextDate is set. If WithMeanTime is set, the midnight suffix "-00.00.00.000000" is
    ''' appended.
    ''' </summary>
    Public Function RefineValues(ByVal Value As DateTime, ByVal ToNextDate As Boolean, ByVal WithMeanTime As Boolean) As String
        Dim TimeStamp As DateTime = Value
        If ToNextDate Then TimeStamp = DateAdd(DateInterval.Day, 1, TimeStamp)
        Return Format(TimeStamp, "yyyy-MM-dd") & IIf(WithMeanTime, "-00.00.00.000000", "")
    End Function

    ''' <summary>
    ''' DES-encrypts the UTF-8 bytes of Expression with a key made from the first 8 characters of
    ''' Key, and returns the result as Base64 in Data. An empty Key or Expression, a key shorter
    ''' than 8 characters, or characters that do not encode to exactly 8 key bytes all lead to
    ''' False, with Data left unchanged.
    ''' </summary>
    Public Function SecureEncrypt(ByVal Key As String, ByVal Expression As String, ByRef Data As String) As Boolean
        If Key.Length = 0 Or Expression.Length = 0 Then Return False
        Try
            Dim KeyArray() As Byte = Encoding.UTF8.GetBytes(Key.Substring(0, 8))
            Dim DataArray() As Byte = Encoding.UTF8.GetBytes(Expression)
            Dim Provider As New DESCryptoServiceProvider
            Dim Buffer As New MemoryStream
            Dim Crypto As New CryptoStream(Buffer, Provider.CreateEncryptor(KeyArray, m_InitializationVector), CryptoStreamMode.Write)
            Crypto.Write(DataArray, 0, DataArray.Length)
            Crypto.FlushFinalBlock()
            Data = Convert.ToBase64String(Buffer.ToArray)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reverses SecureEncrypt: it decodes the Base64, decrypts with the same key rule and the
    ''' shared vector, and reads the result as UTF-8. Text that is not Base64, or that was encrypted
    ''' with a different key, throws here or at FlushFinalBlock, so False is returned and Data is
    ''' left unchanged.
    ''' </summary>
    Public Function SecureDecrypt(ByVal Key As String, ByVal Expression As String, ByRef Data As String) As Boolean
        If Key.Length = 0 Or Expression.Length = 0 Then Return False
        Try
            Dim KeyArray() As Byte = Encoding.UTF8.GetBytes(Key.Substring(0, 8))
            Dim DataArray() As Byte = Convert.FromBase64String(Expression)
            Dim Provider As New DESCryptoServiceProvider
            Dim Buffer As New MemoryStream
            Dim Crypto As New CryptoStream(Buffer, Provider.CreateDecryptor(KeyArray, m_InitializationVector), CryptoStreamMode.Write)
            Crypto.Write(DataArray, 0, DataArray.Length)
            Crypto.FlushFinalBlock()
            Data = Encoding.UTF8.GetString(Buffer.ToArray)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
