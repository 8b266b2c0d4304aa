' Stand-in for the internet-phone / caller-ID ActiveX control AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
' and its event-argument types. It connects to nothing: LoginServer fails, IsConnected stays False,
' and no event is raised by it.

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

    ''' <summary>There is no phone server here, so a login request always fails.</summary>
    Public Function LoginServer(ByVal strId As String, ByVal strPassword As String, ByVal strOption As String) As Boolean
        Return False
    End Function

    Public Sub DisconnectServer()
    End Sub

    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return False
        End Get
    End Property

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
