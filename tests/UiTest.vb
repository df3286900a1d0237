Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lets the tests drive the program's own forms: a UI thread of their own, steps played inside
''' the program's modal dialogs (answers to its message boxes among them), and waiting while
''' messages are pumped.
''' </summary>
Module UiTest
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly m_Steps As New List(Of Func(Of Boolean))
    Private m_Responder As Windows.Forms.Timer

    Private ReadOnly m_Bodies As New Concurrent.BlockingCollection(Of Action)
    Private m_UiThread As Thread

    ''' <summary>
    ''' Runs Body on the one STA thread that all tests share, as the program has one UI thread
    ''' (Mono's WindowsFormsSynchronizationContext posts to the first), at most Seconds, and
    ''' rethrows what it throws.
    ''' </summary>
    Public Sub RunUi(ByVal Body As Action, Optional ByVal Seconds As Integer = 90)
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEvent(False)
        If m_UiThread Is Nothing Then
            m_UiThread = New Thread(Sub()
                                        For Each Queued As Action In m_Bodies.GetConsumingEnumerable()
                                            Queued()
                                        Next
                                    End Sub) With {.IsBackground = True}
            m_UiThread.SetApartmentState(ApartmentState.STA)
            m_UiThread.Start()
        End If
        m_Bodies.Add(Sub()
                         Try
                             Body()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             If m_Responder IsNot Nothing Then m_Responder.Dispose() : m_Responder = Nothing
                             For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                 If TypeOf Open Is frmApplicationMain Then CType(Open, frmApplicationMain).m_NotifyIcon.Dispose()
                                 Open.Dispose()
                             Next
                             Done.Set()
                         End Try
                     End Sub)
        If Not Done.WaitOne(Seconds * 1000) Then m_UiThread.Abort() : m_UiThread = Nothing : Throw New TimeoutException(String.Join(" / ", Messages))
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString())
    End Sub

    ''' <summary>
    ''' Plays the given steps in order from a timer on the UI thread, so that they run inside the
    ''' program's modal dialogs too; a step is tried again until it returns True. A message box
    ''' that no step expects is answered "OK". Message box texts are recorded in Messages.
    ''' </summary>
    Public Sub Steps(ByVal ParamArray Actions() As Func(Of Boolean))
        Messages.Clear()
        m_Steps.Clear()
        m_Steps.AddRange(Actions)
        If m_Responder Is Nothing Then Schedule()
    End Sub

    ' Each tick's timer is a new one, started before the step runs, so that the next steps also
    ' run inside the modal loops that this step opens.
    Private Sub Schedule()
        m_Responder = New Windows.Forms.Timer With {.Interval = 100}
        AddHandler m_Responder.Tick, AddressOf Respond
        m_Responder.Start()
    End Sub

    ''' <summary>Answers the next message boxes with the given buttons ("OK", "Yes", "No").</summary>
    Public Sub Answer(ByVal ParamArray Buttons() As String)
        Steps(Buttons.Select(Function(Button) Press(Button)).ToArray())
    End Sub

    Public Function Press(ByVal Button As String) As Func(Of Boolean)
        Return Function() PressOn(MessageBox(), Button)
    End Function

    ''' <summary>A step that acts on the visible form of type T once it is open.</summary>
    Public Function OnForm(Of T As Form)(ByVal Action As Action(Of T)) As Func(Of Boolean)
        Return Function()
                   Dim Target As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(Open) Open.Visible)
                   If Target Is Nothing OrElse MessageBox() IsNot Nothing Then Return False
                   Action(Target)
                   Return True
               End Function
    End Function

    Private Sub Respond(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, Windows.Forms.Timer).Dispose()
        If m_Responder IsNot sender Then Exit Sub
        Schedule()
        If m_Steps.Count = 0 Then
            PressOn(MessageBox(), "OK")
            Exit Sub
        End If
        Dim NextStep As Func(Of Boolean) = m_Steps(0)
        m_Steps.RemoveAt(0)
        If Not NextStep() Then m_Steps.Insert(0, NextStep)
    End Sub

    Private Function MessageBox() As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(Open) Open.GetType().Name = "MessageBoxForm" AndAlso Open.Visible)
    End Function

    Private Function PressOn(ByVal Box As Form, ByVal Wanted As String) As Boolean
        If Box Is Nothing Then Return False
        Dim Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Messages.Add(CStr(Box.GetType().GetField("msgbox_text", Flags).GetValue(Box)))
        For Each Button As Button In CType(Box.GetType().GetField("buttons", Flags).GetValue(Box), Button())
            If Button IsNot Nothing AndAlso Button.Text = Wanted Then Button.PerformClick() : Exit For
        Next
        Return True
    End Function

    ''' <summary>Pumps messages until Condition holds; False when Seconds pass first.</summary>
    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 20) As Boolean
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Deadline Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Raises a control's event as a user's action does, through its protected On… method.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Public Function FreePort() As Integer
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        FreePort = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
    End Function

    ''' <summary>Wipes the stored profile and password, under the program's own registry keys.</summary>
    Public Sub ResetProfile()
        g_OptionSettingsRegistryKey = g_def_ApplicationRegistryKey & g_def_OptionSettingsRegistryKey
        g_WindowSettingsRegistryKey = g_def_ApplicationRegistryKey & g_def_WindowSettingsRegistryKey
        g_Name = ""
        InitializeUserProfile()
    End Sub

    ''' <summary>
    ''' Steps that fill in the open settings form as a new user does (name unless Nothing, password,
    ''' hint answer, consent, no notice) and save it, answering its questions.
    ''' </summary>
    Public Function SaveSettingsSteps(ByVal Name As String, ByVal Password As String) As Func(Of Boolean)()
        Return {OnForm(Of frmApplicationOption)(Sub(Settings)
                                                    If Name IsNot Nothing Then Settings.m_CcTextBox_Name.Text = Name
                                                    Settings.m_CcTextBox_Password.Text = Password
                                                    Settings.m_CcTextBox_PasswordCheck.Text = Password
                                                    Settings.m_CcTextBox_Answer.Text = "파랑"
                                                    Settings.m_CheckBox.Checked = True
                                                    Settings.m_Button_Ok.PerformClick()
                                                End Sub),
                Press("Yes"), Press("Yes"), Press("OK")}
    End Function

    ''' <summary>A complete profile as the settings form stores it: Option01 .. Option19 in order.</summary>
    Public Function ValidProfile() As String()
        Return {"1", "", "홍길동", "1", "3", "1990-05-06", "0", "0", "0", "secret123", "0", "파랑", "", "", "", "", "", "", "False"}
    End Function

    ''' <summary>Stores Values as the settings form does: each encrypted once, and again 19 slots later.</summary>
    Public Sub StoreProfile(ByVal Values As String())
        ResetProfile()
        Dim Settings As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(g_OptionSettingsRegistryKey)
        For Index As Integer = 1 To 19
            Dim Once As String = "", Twice As String = ""
            SecureEncrypt(g_def_SecureKey, If(Values(Index - 1).Length = 0, " ", Values(Index - 1)), Once)
            SecureEncrypt(g_def_SecureKey, Once, Twice)
            Settings.SetValue("Option" & Index.ToString("00"), Once)
            Settings.SetValue("Option" & (Index + 19).ToString("00"), Twice)
        Next
        Settings.Close()
        SetPassword(Values(9))
    End Sub
End Module
