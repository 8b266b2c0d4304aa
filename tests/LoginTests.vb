Imports RaldeLin

Public Class LoginTests
    <Fact>
    Public Sub GuestLoginSetsTheSessionGlobals()
        ' The other tests start with LoginGuest and then read VAR_COMPANY_KEY, so the guest flag,
        ' the index other than 1, status UA and the non-empty company name checked here describe
        ' the session they all run under.
        LoginGuest()
        Assert.Equal("guest", VAR_USER_ID)
        Assert.True(VAR_IS_GUEST)
        Assert.NotEqual(1, VAR_USER_Idx)
        Assert.Equal("UA", VAR_COMPANY_STATUS)
        Assert.NotEqual("", VAR_COMPANY_NAME)
    End Sub

    <Fact>
    Public Sub StartLogsInThroughTheLoginDialogAndOpensTheMainWindow()
        ' The handler is given each dialog that opens while the main window starts. It returns
        ' False for any form that is not the login dialog. It also returns False for a login box
        ' that already holds guest, so the credentials are typed and Login clicked only the first
        ' time.
        Using closer As New DialogCloser(), mdi As New frmMainMDI()
            closer.OnDialog = Function(f As Form)
                                  Dim login As frmMainLogin = TryCast(f, frmMainLogin)
                                  If login Is Nothing OrElse login.txtUserID.Text = "guest" Then Return False
                                  login.txtUserID.Text = "guest"
                                  login.txtUserPWD.Text = "guest"
                                  login.btnLogin.PerformClick()
                                  Return True
                              End Function
            ' Showing the MDI window brings up the login dialog, which the handler answers. The
            ' label then shows the guest user and the session holds the demo company key.
            mdi.Show()
            Assert.True(mdi.Visible)
            Assert.Equal("guest(체험사용자)", mdi.lblUser.Text)
            Assert.Equal("DEMO000001", VAR_COMPANY_KEY)
        End Using
    End Sub

    <Fact>
    Public Sub SuspendedCompanyIsRefusedWithItsMessage()
        ' Builds a new company and its user directly through the stored procedures. The password
        ' is stored as fnReturnMD5("pw"), so typing pw matches it. The company is then set to
        ' status UB, which the login form must refuse.
        Dim key As String = CStr(Query("SP_Company_INSERT", "@NewRegTF", True, "@UserID", "stopuser", "@UserName", "정지학원").Rows(0)(0))
        Query("SP_User_INSERT", "@CompanyKey", key, "@UserIdx", 0, "@UserName", "정지", "@UserID", "stopuser", "@UserPWD", NControlLibrary3.DF.fnReturnMD5("pw"))
        Sql("UPDATE ""Company"" SET ""CompanyStatus"" = 'UB' WHERE ""CompanyKey"" = '" & key & "'")
        Using closer As New DialogCloser(), frm As New frmMainLogin()
            frm.Show()
            frm.txtUserID.Text = "stopuser"
            frm.txtUserPWD.Text = "pw"
            frm.btnLogin.PerformClick()
            ' A refusal leaves DialogResult other than OK. The closer's collected text must hold
            ' the suspension message and the frmPayBillingAdd tag.
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
            Assert.Contains("일시 정지 아이디", closer.AllText)
            Assert.Contains("[frmPayBillingAdd]", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordFailsAndFiveEndTheProgram()
        Using closer As New DialogCloser(), frm As New frmMainLogin()
            frm.Show()
            frm.txtUserID.Text = "guest"
            frm.txtUserPWD.Text = "wrong"
            ' Four wrong passwords leave DialogResult at None, so the form stays open. The fifth
            ' click sets Cancel and shows the five-failures message, so the limit trips on exactly
            ' the fifth attempt.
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
