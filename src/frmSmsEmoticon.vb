' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmSmsEmoticon
    Inherits frm1ShowDialogParent

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function GetSmsMessage() As String
        Return ""
    End Function

    Private Sub InitializeComponent()
    End Sub
End Class
