Imports RaldeLin

Public Class LoginTests
    <Fact>
    Public Sub GuestLoginSetsTheSessionGlobals()
        LoginGuest()
        Assert.Equal("guest", VAR_USER_ID)
        Assert.True(VAR_IS_GUEST)
        Assert.NotEqual(1, VAR_USER_Idx)
        Assert.Equal("UA", VAR_COMPANY_STATUS)
        Assert.NotEqual("", VAR_COMPANY_NAME)
    End Sub

    <Fact>
    Public Sub WrongPasswordFailsAndFiveEndTheProgram()
        Using closer As New DialogCloser(), frm As New frmMainLogin()
            frm.Show()
            frm.txtUserID.Text = "guest"
            frm.txtUserPWD.Text = "wrong"
            For i As Integer = 1 To 4
                frm.btnLogin.PerformClick()
            Next
            Assert.Equal(DialogResult.None, frm.DialogResult)
            frm.btnLogin.PerformClick()
            Assert.Equal(DialogResult.Cancel, frm.DialogResult)
            Assert.Contains("5회이상", closer.AllText)
        End Using
    End Sub
End Class
