' Stand-in for the maker's NControlLibrary3 (not in the repository, served by no registry):
' frmZip, the address search dialog. The maker's address search service can't be had here, so the
' user types the zip code and the address; the caller reads them back after OK. Written from its callers.
Public Class frmZip
    Inherits Form

    Private ReadOnly txtZip As New TextBox With {.Left = 80, .Top = 12, .Width = 100}
    Private ReadOnly txtAddress As New TextBox With {.Left = 80, .Top = 42, .Width = 300}

    ''' <param name="Conn">the caller's connection (not needed for a typed address)</param>
    Public Sub New(ByVal Conn As Object, ByVal strProgram As String, ByVal strAddress As String, ByVal strZip As String)
        Text = "주소 입력"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(400, 112)
        txtZip.Text = strZip : txtAddress.Text = strAddress
        Dim btnOK As New Button With {.Text = "확인", .Left = 224, .Top = 76, .DialogResult = DialogResult.OK}
        Dim btnCancel As New Button With {.Text = "취소", .Left = 305, .Top = 76, .DialogResult = DialogResult.Cancel}
        Controls.AddRange(New Control() {New Label With {.Text = "우편번호", .Left = 12, .Top = 15, .AutoSize = True}, txtZip,
                                         New Label With {.Text = "주소", .Left = 12, .Top = 45, .AutoSize = True}, txtAddress, btnOK, btnCancel})
        AcceptButton = btnOK : CancelButton = btnCancel
    End Sub

    Public Function fnGetZip() As String
        Return txtZip.Text.Trim()
    End Function

    Public Function fnGetAddress() As String
        Return txtAddress.Text.Trim()
    End Function
End Class
