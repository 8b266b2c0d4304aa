' Stand-in for the outside library AxLGUBASEOPENAPILib, which is not in the repository and no registry serves.
' Stand-in for the LG U+ internet-phone / caller-ID ActiveX control AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
' and its event-argument types: the phone service for the lines of this machine.
' LoginServer(id, password, option) logs the line id (its 070 number) in and then raises
' SendLoginResultEvent "CALLERID:<line>|EXTEN:<exten>|STATUS:1" (exten: the line's last 8 digits).
' While a line is logged in, calls are made from this machine by connecting to 127.0.0.1, port
' LGU_RING_PORT (environment variable, default 7070); one connection is one call, and its events are
' raised on the UI thread:
' - "<070 line> <caller>" rings the line: SendRingEvent "CALLERID:<caller>|INEXTEN:<line>|ISDIAL:0";
'   the connection gets back "RING".
' - "DIAL <070 line> <number>" dials out from the line: SendRingEvent
'   "CALLERID:<number>|AGENT:<exten>|ISDIAL:1"; the connection gets back "DIAL".
' - Then, while the call is up, the line "ANSWER" says that the phone at the other end answered:
'   SendChannelListEvent "CHANNEL:<channel>|STATE:UP|EXTEN:<exten>|CALLERID:<caller>|INEXTEN:<line>|
'   INCHANNEL:<channel>" for a call in, "...|CALLERID:<line>|DIALNUM:<number>|INCHANNEL:null" for a
'   call out; the connection gets back "ANSWERED".
' - Closing the connection hangs up: SendChannelOutEvent "CALLERID:<caller>|CHANNEL:<channel>",
'   the channel being "SIP/<exten>-<n>".
' A line that is not logged in gets back "NOT LOGGED IN". DisconnectServer logs the line out.

Public Class AxLGUBaseOpenApi
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    Private m_OcxState As System.Windows.Forms.AxHost.State

    Public Event SendRingEvent(ByVal sender As Object, ByVal e As _DLGUBaseOpenApiEvents_SendRingEventEvent)
    Public Event SendLoginResultEvent(ByVal sender As Object, ByVal e As _DLGUBaseOpenApiEvents_SendLoginResultEventEvent)
    Public Event SendChannelListEvent(ByVal sender As Object, ByVal e As _DLGUBaseOpenApiEvents_SendChannelListEventEvent)
    Public Event SendChannelOutEvent(ByVal sender As Object, ByVal e As _DLGUBaseOpenApiEvents_SendChannelOutEventEvent)
    Public Event SendNetworkErrorEvent As EventHandler

    ''' <summary>The designer's saved control state; kept, not interpreted.</summary>
    Public Property OcxState() As System.Windows.Forms.AxHost.State
        Get
            Return m_OcxState
        End Get
        Set(ByVal value As System.Windows.Forms.AxHost.State)
            m_OcxState = value
        End Set
    End Property

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ''' <summary>Accepts the line; the result follows as SendLoginResultEvent, as the service sends it.</summary>
    Public Function LoginServer(ByVal strId As String, ByVal strPassword As String, ByVal strOption As String) As Boolean
        If Not StartListener() Then Return False
        If Not IsHandleCreated Then CreateHandle()
        DisconnectServer()
        m_Line = New String(strId.Where(Function(c) Char.IsDigit(c)).ToArray())
        m_Exten = Strings.Right(m_Line.PadLeft(8, "0"c), 8)
        SyncLock s_Lines
            s_Lines(m_Line) = Me
        End SyncLock
        Dim result As String = "CALLERID:" & m_Line & "|EXTEN:" & m_Exten & "|STATUS:1"
        Post(Sub() RaiseEvent SendLoginResultEvent(Me, New _DLGUBaseOpenApiEvents_SendLoginResultEventEvent(result)))
        Return True
    End Function

    Public Sub DisconnectServer()
        SyncLock s_Lines
            If m_Line <> "" AndAlso s_Lines.ContainsKey(m_Line) AndAlso s_Lines(m_Line) Is Me Then s_Lines.Remove(m_Line)
        End SyncLock
        m_Line = ""
    End Sub

    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return m_Line <> ""
        End Get
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        DisconnectServer()
        MyBase.Dispose(disposing)
    End Sub

    Private m_Line As String = ""
    Private m_Exten As String = ""
    Private Shared ReadOnly s_Lines As New Dictionary(Of String, AxLGUBaseOpenApi)
    Private Shared s_Listener As TcpListener
    Private Shared s_Calls As Integer

    ''' <summary>Runs the action on the UI thread later, as the control's events come; dropped once the control is gone.</summary>
    Private Sub Post(ByVal action As Action)
        Try
            BeginInvoke(action)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Starts the ring port once per process; False when it can't be opened.</summary>
    Private Shared Function StartListener() As Boolean
        SyncLock s_Lines
            If s_Listener IsNot Nothing Then Return True
            Dim port As String = Environment.GetEnvironmentVariable("LGU_RING_PORT")
            Try
                Dim listener As New TcpListener(IPAddress.Loopback, If(String.IsNullOrEmpty(port), 7070, CInt(port)))
                listener.Start()
                s_Listener = listener
            Catch ex As Exception
                Console.Error.WriteLine("LG U+ stand-in: ring port not opened: " & ex.Message)
                Return False
            End Try
        End SyncLock
        Dim t As New Thread(AddressOf AcceptCalls) With {.IsBackground = True}
        t.Start()
        Return True
    End Function

    Private Shared Sub AcceptCalls()
        Do
            Dim client As TcpClient = s_Listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub(o) TakeCall(client))
        Loop
    End Sub

    ''' <summary>One connection is one call: "line caller" rings the line, "DIAL line number" dials out from it,
    ''' "ANSWER" answers it, closing the connection hangs up.</summary>
    Private Shared Sub TakeCall(ByVal client As TcpClient)
        Try
            Using client
                Dim reader As New IO.StreamReader(client.GetStream())
                Dim writer As New IO.StreamWriter(client.GetStream()) With {.AutoFlush = True}
                Dim parts() As String = (If(reader.ReadLine(), "")).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                Dim dial As Boolean = parts.Length = 3 AndAlso parts(0).ToUpperInvariant() = "DIAL"
                If dial Then parts = parts.Skip(1).ToArray()
                Dim api As AxLGUBaseOpenApi = Nothing
                If parts.Length = 2 Then
                    SyncLock s_Lines
                        s_Lines.TryGetValue(New String(parts(0).Where(Function(c) Char.IsDigit(c)).ToArray()), api)
                    End SyncLock
                End If
                If api Is Nothing Then
                    writer.WriteLine("NOT LOGGED IN")
                    Return
                End If
                Dim line As String = api.m_Line, other As String = parts(1)
                Dim channel As String = "SIP/" & api.m_Exten & "-" & Interlocked.Increment(s_Calls).ToString("x8")
                Dim answered As String = "CHANNEL:" & channel & "|STATE:UP|EXTEN:" & api.m_Exten & "|" &
                    If(dial, "CALLERID:" & line & "|DIALNUM:" & other & "|INCHANNEL:null", "CALLERID:" & other & "|INEXTEN:" & line & "|INCHANNEL:" & channel)
                If dial Then
                    api.Post(Sub() api.RaiseRing("CALLERID:" & other & "|AGENT:" & api.m_Exten & "|ISDIAL:1"))
                Else
                    api.Post(Sub() api.RaiseRing("CALLERID:" & other & "|INEXTEN:" & line & "|ISDIAL:0"))
                End If
                Try
                    writer.WriteLine(If(dial, "DIAL", "RING"))
                    Dim said As String = reader.ReadLine()
                    Do Until said Is Nothing
                        If said.Trim().ToUpperInvariant() = "ANSWER" Then
                            api.Post(Sub() api.RaiseChannelList(answered))
                            writer.WriteLine("ANSWERED")
                        End If
                        said = reader.ReadLine()
                    Loop
                Catch ex As Exception
                    ' the caller has hung up
                End Try
                api.Post(Sub() api.RaiseChannelOut("CALLERID:" & other & "|CHANNEL:" & channel))
            End Using
        Catch ex As Exception
            ' a broken connection is a call that did not come through
        End Try
    End Sub

    Private Sub RaiseRing(ByVal text As String)
        RaiseEvent SendRingEvent(Me, New _DLGUBaseOpenApiEvents_SendRingEventEvent(text))
    End Sub

    Private Sub RaiseChannelList(ByVal text As String)
        RaiseEvent SendChannelListEvent(Me, New _DLGUBaseOpenApiEvents_SendChannelListEventEvent(text))
    End Sub

    Private Sub RaiseChannelOut(ByVal text As String)
        RaiseEvent SendChannelOutEvent(Me, New _DLGUBaseOpenApiEvents_SendChannelOutEventEvent(text))
    End Sub

End Class

Public Class _DLGUBaseOpenApiEvents_SendRingEventEvent
    Public bstrRingEvent As String
    Public Sub New(ByVal bstrRingEvent As String)
        Me.bstrRingEvent = bstrRingEvent
    End Sub
End Class

Public Class _DLGUBaseOpenApiEvents_SendLoginResultEventEvent
    Public bstrLoginResult As String
    Public Sub New(ByVal bstrLoginResult As String)
        Me.bstrLoginResult = bstrLoginResult
    End Sub
End Class

Public Class _DLGUBaseOpenApiEvents_SendChannelListEventEvent
    Public bstrChannelList As String
    Public Sub New(ByVal bstrChannelList As String)
        Me.bstrChannelList = bstrChannelList
    End Sub
End Class

Public Class _DLGUBaseOpenApiEvents_SendChannelOutEventEvent
    Public bstrChannelOut As String
    Public Sub New(ByVal bstrChannelOut As String)
        Me.bstrChannelOut = bstrChannelOut
    End Sub
End Class
