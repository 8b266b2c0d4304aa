' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' frmJobRequestList and frmJobRequestInfoDetailReg, the error and job requests sent to the maker.
' The maker's server can't be reached from here, so both only say so. Written from their callers.
Public Class frmJobRequestList
    Inherits Form

    Public Sub New(ByVal strProgram As String, ByVal isAdminTF As Boolean, ByVal strUserName As String, ByVal strUserID As String)
        Text = "오류/작업 요청 목록"
        ClientSize = New Size(420, 120)
        Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                     .Text = "요청 목록을 가져올 수 없습니다." & vbNewLine & "제작사 서버에 연결할 수 없습니다."})
    End Sub
End Class

Public Class frmJobRequestInfoDetailReg
    Inherits Form

    Public Sub New(ByVal strProgram As String, ByVal isAdminTF As Boolean, ByVal strUserName As String, ByVal strUserID As String, ByVal strScreen As String)
        Text = "오류/작업 요청 - " & strScreen
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(420, 120)
        Dim btnClose As New Button With {.Text = "닫기", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}
        Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                     .Text = "요청을 보낼 수 없습니다." & vbNewLine & "제작사 서버에 연결할 수 없습니다."})
        Controls.Add(btnClose)
        CancelButton = btnClose
    End Sub
End Class
