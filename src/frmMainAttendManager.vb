' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmMainAttendManager
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal mdi As Form)
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
    End Sub
End Class
