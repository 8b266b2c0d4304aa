Imports System.Collections
Imports System.Drawing.Graphics
Imports System.Data.SqlClient

Imports System.Security.Cryptography.RSACryptoServiceProvider
Imports System.Windows.Forms
Imports System.Threading
Imports System.Net.Sockets
Imports System.Web.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to its events; handlers would
    ''' need AddHandler.
    ''' </summary>
    Friend txtMessage As NControlLibrary3.VistaControls.VistaBox
    ''' <summary>
    ''' Public rather than Friend, so code outside this assembly can reach the list. Without
    ''' WithEvents its events cannot be wired with Handles clauses.
    ''' </summary>
    Public lvInterNetCidNumber As NControlLibrary3.VistaControls.VistaList
    ''' <summary>
    ''' Public like lvInterNetCidNumber, and also declared without WithEvents.
    ''' </summary>
    Public lvInterNetCidNumberLGPre As NControlLibrary3.VistaControls.VistaList
    Friend WithEvents AxLGUBaseOpenApi4 As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
    Friend WithEvents AxLGUBaseOpenApi3 As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
    Friend WithEvents AxLGUBaseOpenApi2 As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
    Friend WithEvents AxLGUBaseOpenApi1 As AxLGUBASEOPENAPILib.AxLGUBaseOpenApi
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuMemberKsNetPayList As System.Windows.Forms.ToolStripMenuItem

    '------------------------------------------------------------------------------
    ' 전화 연동 : 070 폰 컨트롤용 전역 변수 선언 및 Window Procedure 선언
    '------------------------------------------------------------------------------

    Private isFormLoadComplete As Boolean = False '전체 폼 로딩 작업 완료 확인 변수

    ' Window Procedure 포인터 변수 선언
    Dim tempdwNewLong As WindowProcDelegate

    ' 레지스트리에서 액세스 인터넷 폰 CID 사용 여부 확인 변수
    Dim blnInternetCIDLoginTF_SS As Boolean = False

    ' 070 폰용 Windows Message 상수 선언
    Const WM_070_CID As Short = 1109       ' 070 폰 상대방 전화번호
    ''' <summary>
    ''' Both numbers are Short to match Login's Msg1 and Msg2 parameters, which it takes along with
    ''' hRecvWnd. Any window procedure that matches incoming messages has to test these same values.
    ''' </summary>
    Const WM_070_ERROR As Short = 1110     ' 070 폰 장애 수신
    '------------------------------
    '070집 고정방식
    '------------------------------
    ' Windows Procedure를 저장할 변수 선언
    Private mWndProcOrg As Integer, mHWndSubClassed As Integer
    'DLL 함수 선언
    '로그인 
    Private Declare Function Login Lib "Samsung070.dll" (ByVal host As String, ByVal port As Short, ByVal hRecvWnd As Integer, ByVal Msg1 As Short, ByVal Msg2 As Short, ByVal userId As String, ByVal passwd As String) As Short
    '로그아웃
    Private Declare Function Logout Lib "Samsung070.dll" (ByVal userId As String) As Short
    '로그아웃 올
    Private Declare Function LogoutAll Lib "Samsung070.dll" () As Short
    '전화걸기 
    Private Declare Function Dial Lib "Samsung070.dll" (ByVal userId As String, ByVal dialNum As String) As Short
    '재걸기 
    Private Declare Function ReDial Lib "Samsung070.dll" (ByVal userId As String) As Short
    '보류 
    Private Declare Function Hold Lib "Samsung070.dll" (ByVal userId As String, ByVal callId As String) As Short
    '받기 
    Private Declare Function Answer Lib "Samsung070.dll" (ByVal userId As String, ByVal callId As String) As Short
    '메모리 해제
    Private Declare Function GlobalFree Lib "kernel32.dll" (ByVal hMem As Integer) As Integer
    'SS 내부폰
    Const ServerIp = "appsrv.samsung070.com"
    ''' <summary>
    ''' Short to fit Login's port parameter. A Short holds at most 32767, so a higher port could not
    ''' be passed.
    ''' </summary>
    Const ServerPort As Short = 2208
    ''' <summary>
    ''' Kept as a field so Hold and Answer, which both take a callId, can refer to the call being
    ''' handled.
    ''' </summary>
    Private callId As String 'cid 구별할려고
#Disable Warning BC42024 ' 할당된 로컬 변수 'blnCidPC'에 대한 초기화되지 않은 값의 사용
    ''' <summary>
    ''' Given an explicit False, so the value is defined before anything sets it.
    ''' </summary>
    Private blnCidPC As Boolean = False
#Enable Warning BC42024 ' 할당된 로컬 변수 'blnCidPC'에 대한 초기화되지 않은 값의 사용
    ''' <summary>
    ''' Starts at zero and counts caller-ID login failures.
    ''' </summary>
    Private intCidLoginFailCount As Integer = 0
    ''' <summary>
    ''' Hashtable stores and returns Object, so values need a cast on read. Looking up a missing key
    ''' yields Nothing rather than raising an error.
    ''' </summary>
    Dim dtPhoneCall As New Hashtable '콜 정보
    '----------------------------
    'LG 방식
    '----------------------------
    '소켓 관련 선언
    Dim VAR_LGSC_CID_SOCKET_OPEN As Boolean = False
    Dim VAR_LGSC_CID_SOCKET_IP As String = My.Settings.SET_CFG_LGSC_CID_IP
    ''' <summary>
    ''' Held as text, unlike ServerPort, so it must be parsed to a number before it can serve as a
    ''' port. A non-numeric value fails at that step.
    ''' </summary>
    Dim VAR_LGSC_CID_SOCKET_PORT As String = "2208"
    Dim strReceiveXML As String = String.Empty
    'BaseOpen Api Server Login/Logout, Connect, Disconnect Option
    Dim arrLogin As New ArrayList() '0 - id, 1 - Code
    ''' <summary>
    ''' Same layout as arrLogin, with the password at index 1.
    ''' </summary>
    Dim arrPWD As New ArrayList() '0 - id, 1 - PWD
    Private Const READ_BUFFER_SIZE As Integer = 255
    Private LGSC_client As TcpClient
    ''' <summary>
    ''' The bound is the highest index, not the length, so this buffer holds READ_BUFFER_SIZE + 1
    ''' bytes: 256 for a bound of 255. Changing the constant changes the length to the new value
    ''' plus one.
    ''' </summary>
    Dim readBuffer(READ_BUFFER_SIZE) As Byte
    ''' <summary>
    ''' Kept apart from the _SS flag, so each caller-ID connection records its own login state.
    ''' </summary>
    Dim blnInternetCIDLoginTF_LG As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first; any setup that touches a control before it runs meets a
    ''' Nothing field.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no component that needs a
            ' container. When disposing is False the call comes from the finalizer, and managed
            ' objects must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form still releases its window handle and child
            ' controls even when disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class 'frmMainMDI
