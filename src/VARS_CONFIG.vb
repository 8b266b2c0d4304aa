Imports NControlLibrary3

Module VARS_CONFIG

    '---------------------------------------  출석 관련 설정------------------------------------------------
    ''' <summary>
    ''' 학생 관리화면 카드출입체크에서 먼저 발생할 Change이벤트 처리['카드번호 미등록', '요일별', 변경'카드번호 고유', 값변경없음(디비조회)]
    ''' </summary>
    Public VARS_PHOTO_VIEW_METHOD As Integer = 0
    ''' <summary>
    ''' Numbers are explicit and 4 is unused, so compare stored settings against these names.
    ''' </summary>
    Public Enum CardDiv
        DefaultCard = 1
        NotAuthRfCard = 2
        DirectNumberType = 3
        DoNotUsedCardCheck = 5
    End Enum
    ''' <summary>
    ''' Cards are checked with the default method unless settings change this.
    ''' </summary>
    Public CARD_CHECK_METHOD As CardDiv = CardDiv.DefaultCard
    '---------------------------------------  출석 관련 설정------------------------------------------------

    '---------------------------------------  pfingerPrint 설정------------------------------------------------
    Public FINGER_PRINT_CHECK As Boolean = False
    ''' <summary>
    ''' Fingerprint match level used when fingerprint checking is switched on; defaults to 5.
    ''' </summary>
    Public FINGER_PRINT_SEQURITYLEVEL As Integer = 5
    Public FINGER_PRINT_CENTERFIND_TF As Boolean = True
    '---------------------------------------  pfingerPrint 설정------------------------------------------------

    '---------------------------------------  Virtual설정 VirtualForm Function------------------------------------------------
    Public VAR_IS_AbsentSmsUseTF As Boolean = False
    '---------------------------------------  Virtual설정 VirtualForm Function------------------------------------------------

    Public VAR_CASHRECEIPT_USE_TF As Boolean = False

    ''' <summary>
    ''' Starts at zero each run, since module fields are never persisted.
    ''' </summary>
    Public VAR_ID_COUNT As Integer = 0

End Module
