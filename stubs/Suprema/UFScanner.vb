' Stand-in for the Suprema fingerprint SDK (.NET): UFScannerManager, UFScanner, UFMatcher, UFDatabase
' and their status codes. No device is reached: Init finds only the scanners that a test attached
' with UFScannerManager.AttachScanner, each one "reading" the template it was given.

Public Enum UFS_STATUS
    OK = 0
    [ERROR] = -1
    NOT_INITIALIZED = -2
    TIMEOUT = -3
    NO_IMAGE = -4
End Enum

Public Enum UFD_STATUS
    OK = 0
    [ERROR] = -1
    FILE_NOT_FOUND = -2
    NOT_OPENED = -3
End Enum

Public Class UFScannerManager

    Private Shared s_Attached As New List(Of Byte())
    Private m_Owner As Object
    Private m_Scanners As New List(Of UFScanner)
    Private m_Initialized As Boolean = False

    ''' <summary>Attaches a scanner that reads the given template (Nothing: no finger is ever placed).
    ''' Managers see it on their next Init.</summary>
    Public Shared Sub AttachScanner(ByVal template As Byte())
        SyncLock s_Attached
            s_Attached.Add(template)
        End SyncLock
    End Sub

    Public Sub New(ByVal owner As Object)
        m_Owner = owner
    End Sub

    Public ReadOnly Property Scanners() As List(Of UFScanner)
        Get
            Return m_Scanners
        End Get
    End Property

    Public Function Init() As UFS_STATUS
        m_Scanners.Clear()
        SyncLock s_Attached
            For Each template As Byte() In s_Attached
                m_Scanners.Add(New UFScanner(template))
            Next
        End SyncLock
        m_Initialized = True
        Return UFS_STATUS.OK
    End Function

    Public Function Uninit() As UFS_STATUS
        If Not m_Initialized Then Return UFS_STATUS.NOT_INITIALIZED
        m_Scanners.Clear()
        m_Initialized = False
        Return UFS_STATUS.OK
    End Function

End Class

Public Class UFScanner

    Private m_Template As Byte()
    Private m_Captured As Boolean = False
    Private m_Timeout As Integer = 0
    Private m_DetectCore As Boolean = False

    Friend Sub New(ByVal template As Byte())
        m_Template = template
    End Sub

    ''' <summary>Capture time-out in milliseconds.</summary>
    Public Property Timeout() As Integer
        Get
            Return m_Timeout
        End Get
        Set(ByVal value As Integer)
            m_Timeout = value
        End Set
    End Property

    Public Property DetectCore() As Boolean
        Get
            Return m_DetectCore
        End Get
        Set(ByVal value As Boolean)
            m_DetectCore = value
        End Set
    End Property

    ''' <summary>Draws the last captured image; the stand-in has no sensor image, so the area stays blank.</summary>
    Public Sub DrawCaptureImageBuffer(ByVal g As System.Drawing.Graphics, ByVal rect As System.Drawing.Rectangle, ByVal core As Boolean)
        g.FillRectangle(System.Drawing.Brushes.White, rect)
    End Sub

    Public Sub ClearCaptureImageBuffer()
        m_Captured = False
    End Sub

    ''' <summary>With no template to read, waits out the time-out and fails as a real scanner would.</summary>
    Public Function CaptureSingleImage() As UFS_STATUS
        If m_Template Is Nothing Then
            System.Threading.Thread.Sleep(Math.Max(0, m_Timeout))
            Return UFS_STATUS.TIMEOUT
        End If
        m_Captured = True
        Return UFS_STATUS.OK
    End Function

    ''' <summary>Copies the captured template into Template and sets its size.</summary>
    Public Function Extract(ByRef Template As Byte(), ByRef TemplateSize As Integer, ByRef EnrollQuality As Integer) As UFS_STATUS
        If Not m_Captured Then Return UFS_STATUS.NO_IMAGE
        If Template Is Nothing OrElse Template.Length < m_Template.Length Then ReDim Template(m_Template.Length - 1)
        Array.Copy(m_Template, Template, m_Template.Length)
        TemplateSize = m_Template.Length
        Return UFS_STATUS.OK
    End Function

    Public Shared Sub GetErrorString(ByVal status As UFS_STATUS, ByRef strError As String)
        Select Case status
            Case UFS_STATUS.OK : strError = "OK"
            Case UFS_STATUS.NOT_INITIALIZED : strError = "Not initialized"
            Case UFS_STATUS.TIMEOUT : strError = "Capture timeout"
            Case UFS_STATUS.NO_IMAGE : strError = "No captured image"
            Case Else : strError = "Error " & CInt(status)
        End Select
    End Sub

End Class

Public Class UFMatcher

    Private m_SecurityLevel As Integer

    Public Property SecurityLevel() As Integer
        Get
            Return m_SecurityLevel
        End Get
        Set(ByVal value As Integer)
            m_SecurityLevel = value
        End Set
    End Property

End Class

''' <summary>The template database file: Open needs the file that the connection string's Data Source names.</summary>
Public Class UFDatabase

    Private m_Path As String = Nothing

    Public Function Open(ByVal strConnection As String, ByVal strUserID As String, ByVal strPassword As String) As UFD_STATUS
        Dim strPath As String = Nothing
        For Each strPart As String In strConnection.Split(";"c)
            If strPart.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                strPath = strPart.Substring(strPart.IndexOf("="c) + 1).Trim
            End If
        Next
        If String.IsNullOrEmpty(strPath) Then Return UFD_STATUS.ERROR
        If Not System.IO.File.Exists(strPath) Then Return UFD_STATUS.FILE_NOT_FOUND
        m_Path = strPath
        Return UFD_STATUS.OK
    End Function

    Public Function Close() As UFD_STATUS
        If m_Path Is Nothing Then Return UFD_STATUS.NOT_OPENED
        m_Path = Nothing
        Return UFD_STATUS.OK
    End Function

    Public Shared Sub GetErrorString(ByVal status As UFD_STATUS, ByRef strError As String)
        Select Case status
            Case UFD_STATUS.OK : strError = "OK"
            Case UFD_STATUS.FILE_NOT_FOUND : strError = "Database file not found"
            Case UFD_STATUS.NOT_OPENED : strError = "Database not opened"
            Case Else : strError = "Error " & CInt(status)
        End Select
    End Sub

End Class
