' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmMobileAuth
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal conn As Object, ByVal title As String)
        InitializeComponent()
    End Sub

    Public Function fnGetMobile() As String
        Return ""
    End Function

    Private Sub InitializeComponent()
    End Sub
End Class
