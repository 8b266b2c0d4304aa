' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmSubjectTimeTable
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal subjectKey As Object)
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
    End Sub
End Class
