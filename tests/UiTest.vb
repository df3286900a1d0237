Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lets the tests drive the program's own forms: a UI thread of their own, answers to the
''' program's modal message boxes, and waiting while messages are pumped.
''' </summary>
Module UiTest
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly m_Answers As New Queue(Of String)
    Private m_Responder As Windows.Forms.Timer

    Public Sub RunUi(ByVal Body As Action)
        Dim Failure As Exception = Nothing
        Dim Worker As New Thread(Sub()
                                     Try
                                         Body()
                                     Catch ex As Exception
                                         Failure = ex
                                     Finally
                                         If m_Responder IsNot Nothing Then m_Responder.Dispose()
                                         For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                             Open.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        Worker.SetApartmentState(ApartmentState.STA)
        Worker.Start()
        Worker.Join()
        If Failure IsNot Nothing Then Throw New Exception(Failure.ToString())
    End Sub

    ''' <summary>
    ''' Presses the given buttons ("OK", "Yes", "No") on the next message boxes, in order, and
    ''' records their texts in Messages; a box beyond the list gets "OK".
    ''' </summary>
    Public Sub Answer(ByVal ParamArray Buttons() As String)
        Messages.Clear()
        m_Answers.Clear()
        For Each Button As String In Buttons
            m_Answers.Enqueue(Button)
        Next
        If m_Responder Is Nothing Then
            m_Responder = New Windows.Forms.Timer With {.Interval = 100}
            AddHandler m_Responder.Tick, AddressOf Respond
        End If
        m_Responder.Start()
    End Sub

    Private Sub Respond(ByVal sender As Object, ByVal e As EventArgs)
        Dim Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Box.GetType().Name <> "MessageBoxForm" OrElse Not Box.Visible Then Continue For
            Messages.Add(CStr(Box.GetType().GetField("msgbox_text", Flags).GetValue(Box)))
            Dim Wanted As String = If(m_Answers.Count > 0, m_Answers.Dequeue(), "OK")
            For Each Button As Button In CType(Box.GetType().GetField("buttons", Flags).GetValue(Box), Button())
                If Button IsNot Nothing AndAlso Button.Text = Wanted Then Button.PerformClick() : Exit For
            Next
        Next
    End Sub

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

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Public Function FreePort() As Integer
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        FreePort = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
    End Function
End Module
