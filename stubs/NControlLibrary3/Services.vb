' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' DF_SOUND (effect sounds), and plain stand-ins for what needs a device or the maker's server:
' DF_AVICAP (the PC camera), DF_POLL and DF_NOTICE (polls, notices and pop-ups from the maker's
' server). Written from their callers.
Public Module DF_SOUND
    ''' <summary>Plays a wave file without waiting; False when it can't be played.</summary>
    Public Function fnPlayEffect(ByVal strFile As String) As Boolean
        Try
            Dim player As New System.Media.SoundPlayer(strFile)
            ' loaded here, so a missing or broken file lands in this Catch (Play alone loads it on another thread)
            player.Load()
            player.Play()
            Return True
        Catch ex As Exception
            Console.Error.WriteLine("fnPlayEffect: " & ex.Message)
            Return False
        End Try
    End Function
End Module

''' <summary>The PC camera. No capture driver can be had here: no capture window is made (handle 0)
''' and the driver never connects, so the program sees no camera.</summary>
Public Module DF_AVICAP
    Public Function capCreateCaptureWindowA(ByVal lpszWindowName As String, ByVal dwStyle As Long, ByVal x As Integer, ByVal y As Integer,
                                            ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
        Return 0
    End Function

    Public Function capDriverConnect(ByVal hWnd As Integer, ByVal iIndex As Integer) As Boolean
        Return False
    End Function

    Public Function capDriverDisconnect(ByVal hWnd As Integer) As Boolean
        Return False
    End Function

    Public Function capPreviewScale(ByVal hWnd As Integer, ByVal f As Boolean) As Boolean
        Return False
    End Function

    Public Function capPreviewRate(ByVal hWnd As Integer, ByVal wMS As Integer) As Boolean
        Return False
    End Function

    Public Function capPreview(ByVal hWnd As Integer, ByVal f As Boolean) As Boolean
        Return False
    End Function

    Public Function capEditCopy(ByVal hWnd As Integer) As Boolean
        Return False
    End Function

    Public Function capDlgVideoSource(ByVal hWnd As Integer) As Boolean
        Return False
    End Function
End Module

''' <summary>New polls from the maker's server, which can't be reached: none.</summary>
Public Module DF_POLL
    Public Function fnNewPollCheck(ByVal strProgramCode As String, ByVal strUserID As String, ByVal blnShowTF As Boolean, ByVal blnAllTF As Boolean) As Integer
        Return 0
    End Function
End Module

''' <summary>New notices and pop-ups from the maker's server, which can't be reached: none are shown.</summary>
Public Module DF_NOTICE
    Public Function fnNewNoticeCheck_XML(ByVal strProgram As String, ByVal strOption As String) As Integer
        Return 0
    End Function

    Public Function fnNewPopupCheck_XML(ByVal strProgram As String, ByVal strOption As String) As Integer
        Return 0
    End Function
End Module
