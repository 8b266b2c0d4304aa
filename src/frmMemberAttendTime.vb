' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmMemberAttendTime
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal memberIdx As Integer, Optional ByVal subjectIdx As Integer = 0)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lv As ListView)
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
    End Sub
End Class
