Imports System.Data.OleDb

''' <summary>
''' Process-wide state shared by every screen. Values last until the program exits, and nothing here
''' resets them, so a later login must overwrite each one it relies on.
''' </summary>
Module mdGlobalVars

    ''' <summary>
    ''' These have no initializer, so they start as Nothing, while the HR fields below start as
    ''' empty strings.
    ''' </summary>
    Public VAR_DBTYPE As String
    Public VAR_DBPATH As String
    Public VAR_DBPASSWORD As String

    '-------------------------------------
    'HR Online : use E-Mail or Web ID or Web Ok
    '-------------------------------------
    Public VAR_HR_USER_PASSWORD As String = ""  '임시암호 4자리
    Public VAR_HR_EMAIL As String = ""          'e-mail ID
    Public VAR_HR_IDW As String = ""            '웹접속 ID
    Public VAR_HR_UNIQUE_NO As String = ""      '유일키:고유번호
    '--------------------------------------------
    '학생 수강신청 값 사용시 해당 변수에 값을 넣을것 
    '기초 유일키 변수
    '--------------------------------------------
    Public VAR_USRCS_KEYNO As String = ""
    '--------------------------------------------
    '정통부 규칙을 준수 한다는 확인을 하였는 확인(GATE 접속시 도움요청화면으로 직접 넘어오는 것 방지)
    '--------------------------------------------
    Public VAR_USRCS_OK_FLAG As String = ""
    '--------------------------------------------
    '본부대학 등록 체크 인증키번호 가지고 있는 변수(2007-01-02 추가)
    '--------------------------------------------
    Public VAR_COLLEGE_CERT_NO As String = ""
    Public VAR_DEPT As String = "" '본부대학 등록 체크 인증키번호와 조합
    Public VAR_ADMIND_ID As String = ""
    Public VAR_CAMPUS_ID As String = ""

    Public VAR_PASSWORD As String
    Public VAR_CERT_NO As String    '인증서 시리얼번호
    Public VAR_CERT_USER As String  '인증서 사용자명
    '------------------------------------------
    'CONSTANT
    '-------------------------------------------
    Public Const VAR_ENTER_KEY As String = vbCrLf
    '-------------------------------------------
    '2008공통화면출력을위해서 대외계정 
    '-------------------------------------------
    Public VAR_OTCS_PRIRORA_ID As String = ""


    ''' <summary>
    ''' These OleDb objects are shared by every caller. Nothing here opens, closes or disposes them,
    ''' so each user owns their lifetime.
    ''' </summary>
    Public VAR_strConn2 As OleDbConnection
    Public VAR_cmdSQL2 As OleDbCommand
    Public VAR_drSQL2 As OleDbDataReader

    '본부대학 이수구분 선택시 개설과목 체크하기위하여
    Public VAR_isCurSubj As Boolean = False


    Public VAR_cmdSQL3 As OleDbCommand
    Public VAR_drSQL3 As OleDbDataReader

    Public Var_strConn4 As OleDbConnection
    Public VAR_cmdSQL4 As OleDbCommand

    '방명록별 교수 평점
    Public VAR_BANG_PROF As String
    '연구실 방명록 이용등록번호...평점시 이용
    Public VAR_BANG_ID As Integer
    '연구실방명록 글목록 번호...글의 답글
    Public VAR_BANG_NO As Integer
    '연구실방명록 이용종료 시 컬렉션별 테이블 백업 및 저장 순번
    Public VAR_USE_ID As String

    Public VAR_W_ID As String

    Public VAR_INDEX_SID As Integer


    '상담사례실제 상담사례구분 중 개인사례기록 내용에서 방명록 사례기록으로 넘어오는 것을 사례기록 내용 빈 상태로 해야한다.
    Public VAR_isFromPersonal As Boolean

    Public VAR_FormLoading As Boolean
    Public Var_Alert_Flag As Boolean

    ''' <summary>
    ''' 도서관 여부
    ''' </summary>
    ''' <remarks></remarks>
#Region " 전산정보원 서버 적용시 사용 변수 "
    Public VAR_LIB As Boolean = False
#End Region
    Public VAR_USER_ID As String
    Public VAR_USER_NAME As String
    Public VAR_USER_RIGHT As String

    Public VAR_BF_Flag As Boolean
    Public VAR_Search_Flag As Boolean

    ''' <summary>
    ''' Each child screen reads this once in Load to show the error-report button. A change affects
    ''' only screens opened afterwards. While it stays False, the button is hidden.
    ''' </summary>
    Public VAR_IS_ADMIN As Boolean = False
    Public VAR_IS_COMPLETE_LOGIN As Boolean = False


End Module
