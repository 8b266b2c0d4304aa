' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmMemberPayModify
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal idx As Integer, ByVal code As String)
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
    End Sub
End Class
