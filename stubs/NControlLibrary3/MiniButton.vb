' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' the small command buttons NControlMiniButton and NCMiniButton. Written from the program's callers.

''' <summary>Small button whose caption follows its kind (ButtonType2); ButtonType is its look.</summary>
Public Class NControlMiniButton
    Inherits Button

    ''' <summary>Caption kinds. The forms also set 1/2 (previous/next), 18/19 (panel down/up) by number.</summary>
    Public Enum ButonTypeText
        btSearch = 0
        Search = 0
        SearchNormal = 0
        SearchText = 0
        SearchTypeText = 0
        검색버튼 = 0
        Find = 0
        retrieve = 0
        조회 = 0
        None = 0
        ButtonTypeNone = 0
        Normal = 0
        BasicText = 0
        CONFIRM = 0
        type1 = 0
        Int16 = 0
        PrevNext = 0
        신규 = 0
        Eear = 0
        Sensor = 4
        Delete = 5
        btModify = 6
        btComment = 7
        Reset = 8
        x1Man = 9
        x10Man = 10
        x1Chun = 11
    End Enum

    Public Enum ButonType
        Search
        retrieve
        Search_1
        SearchButton
        Normal
        EraserNewSearchButton
        ButtonNomal
    End Enum

    Public Enum ButonTypeKind
        Reset = 8
        x1Man = 9
        x10Man = 10
        x1Chun = 11
    End Enum

    Public Enum ButonTypeImage
        Search
    End Enum

    Public Enum ButonTypeIcon
        Eear
    End Enum

    Public Enum ButonTypeDefault
        Search
    End Enum

    Public Enum ButonTypeClass
        Search
    End Enum

    Public Enum ButtonTypeImage
        Search
    End Enum

    Public Enum ButtonStyle
        아이콘버튼
    End Enum

    Public Enum MiniButtonType
        BasicButton
    End Enum

    Public Enum NControl_MiniButton_Type
        CONFIRM
    End Enum

    Private mType2 As ButonTypeText

    Public Property ButtonType As ButonType

    Public Sub New()
        ButtonType2 = ButonTypeText.btSearch
    End Sub

    Public Property ButtonType2 As ButonTypeText
        Get
            Return mType2
        End Get
        Set(ByVal value As ButonTypeText)
            mType2 = value
            Select Case CInt(value)
                Case 0 : Text = "검색"
                Case 1 : Text = "◀"
                Case 2 : Text = "▶"
                Case 4 : Text = "변경"
                Case 5 : Text = "삭제"
                Case 6 : Text = "수정"
                Case 7 : Text = "보기"
                Case 8 : Text = "초기화"
                Case 9 : Text = "+1만"
                Case 10 : Text = "+10만"
                Case 11 : Text = "+1천"
                Case 12 : Text = "적용"
                Case 18 : Text = "▼"
                Case 19 : Text = "▲"
                Case Else : Text = ""
            End Select
        End Set
    End Property

    Public Property ButtonEnabled As Boolean
        Get
            Return Enabled
        End Get
        Set(ByVal value As Boolean)
            Enabled = value
        End Set
    End Property
End Class

''' <summary>Small button with its caption in ButtonText; ButtonStyle is its look.</summary>
Public Class NCMiniButton
    Inherits Button

    Public Property ButtonStyle As Short

    Public Property ButtonText As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property
End Class
