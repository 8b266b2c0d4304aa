''' <summary>
''' Process-wide state shared by the whole program: the fixed program code and title, the current
''' company's details, and the logged-in user's identity and role flags. Each value starts at the
''' default shown here and changes only when other code assigns it.
''' </summary>
Module mdGlobalVars

    ''' <summary>
    ''' 시스템 기본 정보
    ''' </summary>
    Public VAR_DEF_ProgramCode As String = "RALDELIN"
    Public VAR_DEF_ProgramTitle As String = "에듀하이"

    ''' <summary>
    ''' 회사
    ''' </summary>
    Public VAR_COMPANY_KEY As String = ""
    Public VAR_COMPANY_TEL As String = ""

    ''' <summary>
    ''' 사용자
    ''' </summary>
    Public VAR_USER_ID As String = ""
    Public VAR_USER_PWD As String = ""
    ''' <summary>
    ''' Until assigned, a session counts as both guest and admin, but not super admin.
    ''' </summary>
    Public VAR_IS_GUEST As Boolean = True
    Public VAR_IS_ADMIN As Boolean = True
    Public VAR_IS_SUPER_ADMIN As Boolean = False

    ''' <summary>
    ''' Zero until a user's index is assigned.
    ''' </summary>
    Public VAR_USER_Idx As Integer = 0
    Public VAR_USER_NAME As String = ""
    Public VAR_USER_MOBILE As String = ""
    Public VAR_COMPANY_NAME As String = ""

    Public VAR_IS_ATTEND_MANAGER_RUN As Boolean = False

    Public VAR_COMPANY_STATUS As String = String.Empty

    Public VARS_ATTEND_CHECK_CLASS_TF As Boolean = False

    Public VAR_COMPANY_NUMBER As String = String.Empty
    Public VAR_COMPANY_ADDRESS As String = String.Empty

End Module
