' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmMemberAttendCheck
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal names As String)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal memberIdx As Integer, ByVal idx As Integer)
        InitializeComponent()
    End Sub

    Public Function fnGetAttendDateTime() As Date
        Return Now
    End Function
    Public Function fnGetAttendDiv() As String
        Return ""
    End Function
    Public Function fnGetMemo() As String
        Return ""
    End Function
    Public Function fnGetPoint() As Integer
        Return 0
    End Function
    Public Function fnGetSendSms() As Boolean
        Return False
    End Function
    Public Function fnGetSubject() As Integer
        Return 0
    End Function

    Private Sub InitializeComponent()
    End Sub
End Class
