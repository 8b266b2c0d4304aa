' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmCounselManager
    Inherits frm1MdiChildeParent

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
    End Sub
End Class
