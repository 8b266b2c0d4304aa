' Skeleton: the form that the first commit's code creates and no file held (filled in by its job's issue).
Public Class frmMmsImage
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal icon As Icon)
        InitializeComponent()
    End Sub

    Public Function GetIdx() As Integer
        Return 0
    End Function
    Public Function GetImageFileName() As String
        Return ""
    End Function

    Private Sub InitializeComponent()
    End Sub
End Class
