Imports RaldeLin
Imports NControlLibrary3

''' <summary>Account and shell jobs: registration, ID/password finding, the File, Admin, Help and Window menus.</summary>
Public Class AccountTests
    ''' <summary>
    ''' Jumin is used by NewAccount and by the registration test. The find-password test types its
    ''' two halves, split at the hyphen ("900101" and "1234568"), into separate boxes, so all three
    ''' places must stay in step.
    ''' </summary>
    Private Const Jumin As String = "900101-1234568"
    ''' <summary>
    ''' Shared counter behind NewID. It keeps rising across every test of the class in one run, so
    ''' two IDs made within the same second still differ.
    ''' </summary>
    Private Shared seq As Integer

    ''' <summary>
    ''' Joins "acc", the current time as HHmmss and the incremented counter. For example, at
    ''' 14:05:09 with seq going from 2 to 3 it gives "acc1405093". The job-log print test finds its
    ''' row in the PDF text by "(acc", so changing the prefix breaks that test.
    ''' </summary>
    Private Shared Function NewID() As String
        seq += 1
        Return "acc" & Now.ToString("HHmmss") & seq
    End Function

    ''' <summary>A company and its user, made through the registration's own procedures.</summary>
    Private Shared Function NewAccount(ByVal id As String, ByVal pwd As String) As String
        ' Runs the company insert with @NewRegTF True and an empty @CompanyKey, and takes the
        ' first cell of its first row as the new company key. The duplicate test shows this same
        ' call gives an empty string for an ID already taken, so a reused ID here yields an empty
        ' key.
        Dim key As String = CStr(Query("SP_Company_INSERT", "@NewRegTF", True, "@CompanyKey", "", "@UserID", id,
                                       "@UserName", "김테스트", "@CompanyTitle", id & "학원").Rows(0)(0))
        ' The user insert must report a value above 1 in its first cell; the duplicate test shows
        ' it gives -1 for a taken ID. The password is stored as DF.fnReturnMD5(pwd). @PassAnswer
        ' is the first three characters of pwd plus five asterisks, so "first12345" gives
        ' "fir*****", which the find-password test reads back as the hint. Substring throws if pwd
        ' is shorter than three characters.
        Assert.True(CInt(Query("SP_User_INSERT", "@CompanyKey", key, "@UserIdx", 0, "@UserName", "김테스트", "@UserID", id,
                               "@UserPWD", DF.fnReturnMD5(pwd), "@Mobile", "01012345678", "@Jumin", Jumin,
                               "@PassAnswer", pwd.Substring(0, 3) & "*****").Rows(0)(0)) > 1)
        Return key
    End Function

    ''' <summary>Collects what the program reports through fnErrorReport (stderr) while it is in use.</summary>
    Private Class ErrorLog
        Implements IDisposable
        ''' <summary>
        ''' The field initializer runs before the constructor body, so this captures the writer in
        ''' place before SetError swaps in sw, and Dispose can restore it.
        ''' </summary>
        Private ReadOnly old As IO.TextWriter = Console.Error
        Private ReadOnly sw As New IO.StringWriter()
        Public Sub New()
            ' From here, everything written to Console.Error collects in sw. The tests assert Text
            ' is empty to show that nothing was reported during the block.
            Console.SetError(sw)
        End Sub
        Public ReadOnly Property Text As String
            Get
                ' Returns everything gathered so far; nothing is cleared between reads.
                Return sw.ToString()
            End Get
        End Property
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Using blocks dispose their resources in reverse order. Because ErrorLog is declared
            ' first, it is disposed last, and anything reported while the closer or form is being
            ' disposed is still captured before the old writer comes back.
            Console.SetError(old)
        End Sub
    End Class

    <Fact>
    Public Sub RegistrationMakesATrialCompanyAndLogsIn()
        Dim id As String = NewID(), pwd As String = "Abcdef!234"
        Using errs As New ErrorLog(), closer As New DialogCloser(), frm As New frmMainLoginUserRegiste()
            ' frmMobileAuth: ask for a code, read the one sent, confirm it
            ' frmMobileAuth: ask for a code, read the one sent, confirm it (run from its own message loop)
            Dim started As Boolean = False
            ' Declines any dialog that is not a frmMobileAuth. The first frmMobileAuth has its
            ' steps posted with BeginInvoke, so they run inside that dialog's own message loop
            ' once ShowDialog is running, not before it. The started flag makes any later
            ' frmMobileAuth only acknowledged and not driven again.
            closer.OnDialog = Function(f)
                                  Dim m As frmMobileAuth = TryCast(f, frmMobileAuth)
                                  If m Is Nothing Then Return False
                                  If started Then Return True
                                  started = True
                                  m.BeginInvoke(New MethodInvoker(Sub()
                                                                      m.txtPhone.fnSetNumber = "010-2345-6789"
                                                                      m.btnRequestAuth.PerformClick()
                                                                      ' Reads the private instance field strAuthNumber by
                                                                      ' reflection and types it in as the code the user
                                                                      ' received. If that field is renamed, GetField
                                                                      ' returns Nothing and this line throws.
                                                                      m.txtAuthNum.Text = CStr(GetType(frmMobileAuth).GetField("strAuthNumber", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m))
                                                                      m.btnCheckAuth.PerformClick()
                                                                      m.btnOK.PerformClick()
                                                                  End Sub))
                                  Return True
                              End Function
            frm.Show()
            ' The opening page's start button moves the wizard to the agreement page, whose text
            ' must contain "약관".
            frm.UcRaldeLinOpening1.btnRegisterStart.PerformClick()
            Assert.Contains("약관", frm.UcUserAgreement1.txtAgreement.Text)
            ' the agreement box shows inside its page, and the page above the wizard's buttons
            With frm.UcUserAgreement1
                ' Maps the checkbox's screen rectangle into the page's client coordinates and
                ' requires the page's client area to hold it, so the checkbox is not clipped. The
                ' next line requires the page to end at or above the wizard's Next button.
                Assert.True(.ClientRectangle.Contains(.RectangleToClient(.chkAgreement.RectangleToScreen(.chkAgreement.ClientRectangle))))
                Assert.True(.Bottom <= frm.btnNext.Top)
            End With
            ' Both the page's checkbox and the form's own chkAgreement are checked, each before
            ' its own Next click.
            frm.UcUserAgreement1.chkAgreement.Checked = True
            frm.btnNext.PerformClick()
            frm.chkAgreement.Checked = True
            frm.btnNext.PerformClick()
            With frm.UcUserInfo1
                .txtUserName.Text = "김테스트"
                .txtUserID.Text = id
                ' This ID check produces the "사용가능한 ID" message asserted after the OK click.
                .btnIdCheck.PerformClick()
                .txtNewPWD1.Text = pwd
                .txtNewPWD2.Text = pwd
                .NControlJumin1.fnSetJuminValue = Jumin
                .btnPhone.PerformClick()
                ' DoEvents lets the messages queued by btnPhone run, including the posted
                ' mobile-auth steps. The phone box must then hold the number typed in that dialog
                ' with its hyphens removed: "010-2345-6789" becomes "01023456789".
                Application.DoEvents()
                Assert.Equal("01023456789", .txtPhone.fnGetOnlyNumber)
                ' the identity check of the outside certification web service: done
                .btnMobileAuth.Enabled = False
            End With
            frm.btnNext.PerformClick()
            frm.UcCompanyInfo1.txtTitle.Text = id & "학원"
            ' Sets the answer the closer gives to the dialogs raised by the OK click to No.
            closer.Answer = DialogResult.No
            frm.btnOK.PerformClick()
            ' The three messages are gathered across the whole run: the ID check, the code being
            ' sent, and the sign-up being done.
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Contains("사용가능한 ID", closer.AllText)
            Assert.Contains("인증 번호가 전송", closer.AllText)
            Assert.Contains("회원 가입되었습니다", closer.AllText)
            ' frmMainLogin.btnReg_Click then logs in with the new ID
            Assert.Equal(DialogResult.OK, Login(frm.fnUserID, frm.fnUserPWD))
            ' Still inside the Using block, the registration and the login after it must have
            ' reported nothing on stderr.
            Assert.Equal("", errs.Text)
        End Using
        ' The login sets these globals. A new company has status "UA", its name built from the ID,
        ' exactly one job-log row with keyword "회원가입" for user index 0, and an SMS balance text of
        ' "0원(0건)".
        Assert.Equal("UA", VAR_COMPANY_STATUS)
        Assert.Equal(id & "학원", VAR_COMPANY_NAME)
        Assert.Equal(1, Query("SP_User_JobLog_SELECT", "@CompanyKey", VAR_COMPANY_KEY, "@UserIdx", 0, "@Keyword", "회원가입").Rows.Count)
        Assert.Equal("0원(0건)", fnGetReimaindSms())
    End Sub

    <Fact>
    Public Sub SavedIdAndPasswordAreFilledInAndAutoLoginUsesThem()
        Dim id As String = NewID()
        NewAccount(id, "first12345")
        ' st is the Default settings instance. The later check builds a fresh MySettings that
        ' loads what was saved, so st.Save() must run before it.
        Dim st As RaldeLin.My.MySettings = RaldeLin.My.MySettings.Default
        Using closer As New DialogCloser(), frm As New frmMainLogin()
            frm.Show()
            frm.txtUserID.Text = id
            frm.txtUserPWD.Text = "first12345"
            frm.chkSaveID.Checked = True
            frm.chkSavePWD.Checked = True
            ' Checking chkSavePWD raises a confirmation, and its question must appear among the
            ' texts the closer recorded.
            Assert.Contains("비밀번호를 저장하시겠습니까?", closer.AllText)
            frm.btnLogin.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        ' saved at the program's end and read back from disk at the next start; defaults stay
        st.Save()
        Dim disk As New RaldeLin.My.MySettings()
        Assert.Equal(id, disk.SET_LOGIN_SAVE_USERID)
        Assert.Equal("first12345", disk.SET_LOGIN_SAVE_USERPWD)
        Assert.Equal("127.0.0.1", disk.SET_CFG_LGSC_CID_IP)
        ' Auto-login is turned on and VAR_USER_ID cleared, so only the second form can set it
        ' again. That form must finish with OK and the saved password in its box, with no button
        ' clicked.
        st.SET_LOGIN_AUTOLOGIN = True
        VAR_USER_ID = ""
        Using closer As New DialogCloser(), frm As New frmMainLogin()
            frm.Show()
            Assert.Equal("first12345", frm.txtUserPWD.Text)
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(id, VAR_USER_ID)
        End Using
    End Sub

    <Fact>
    Public Sub TakenIdIsRefusedByTheDuplicateCheckAndTheInsert()
        Using closer As New DialogCloser(), uc As New ucUserInfo()
            ' An existing ID ("Guest") must make the check return 0.
            Assert.Equal(0, uc.fnUserIdDuplicateCheck("Guest"))
            Dim id As String = NewID()
            NewAccount(id, "pass123456")
            ' The ID is typed upper-case, yet the "already in use" message appears, so the check
            ' ignores case.
            uc.txtUserID.Text = id.ToUpper()
            uc.btnIdCheck.PerformClick()
            Assert.Contains("이미 사용중인 ID", closer.AllText)
            ' The direct inserts prove the refusal holds below the form: the company insert
            ' returns an empty key and the user insert returns -1 for the taken ID.
            Assert.Equal("", CStr(Query("SP_Company_INSERT", "@NewRegTF", True, "@CompanyKey", "", "@UserID", id, "@CompanyTitle", "x").Rows(0)(0)))
            Assert.Equal(-1, CInt(Query("SP_User_INSERT", "@CompanyKey", "DEMO000001", "@UserIdx", 0, "@UserID", id, "@UserPWD", "x").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub FindIdThenPasswordGivesATemporaryPassword()
        Dim id As String = NewID()
        NewAccount(id, "first12345")
        Using errs As New ErrorLog(), closer As New DialogCloser(), frm As New frmMainLoginFindPWD()
            frm.Show()
            frm.txtUserName.Text = "김테스트"
            ' The Jumin halves go into two boxes without the hyphen.
            frm.txtJumin1.Text = "900101"
            frm.txtJumin2.Text = "1234568"
            frm.btnIdFind.PerformClick()
            ' The name and Jumin give back the ID, and the hint NewAccount built from the first
            ' three letters of the password.
            Assert.Equal(id, frm.txtUserID.Text)
            Assert.Equal("fir*****", frm.txtPWHint.Text)
            frm.txtPwdAnswer.Text = "xyz"
            ' A wrong answer must be refused with a message while the form stays open, so the same
            ' box can be retried with "fir".
            frm.btnPwdFind.PerformClick()
            Assert.Contains("정확하지 않습니다", closer.AllText)
            frm.txtPwdAnswer.Text = "fir"
            frm.btnPwdFind.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal("", errs.Text)
        End Using
        ' After a successful find, the old password no longer logs in, because the form gave the
        ' user a different password.
        Assert.Equal(DialogResult.None, Login(id, "first12345"))
    End Sub

    <Fact>
    Public Sub ChangePasswordNeedsTheOldOne()
        Dim id As String = NewID()
        NewAccount(id, "first12345")
        Assert.Equal(DialogResult.OK, Login(id, "first12345"))
        ' The form gets the logged-in user's index from the Login just above.
        Using closer As New DialogCloser(), frm As New frmFileChangePWD(VAR_USER_Idx, False)
            frm.Show()
            Assert.Equal(id, frm.lblUserID.Text)
            frm.txtOldPWD.Text = "wrong12345"
            frm.txtNewPWD1.Text = "Second#2345"
            frm.txtNewPWD2.Text = "Second#2345"
            frm.btnOK.PerformClick()
            Assert.Contains("현재 비밀번호가 일치하지 않습니다", closer.AllText)
            ' A wrong old password leaves DialogResult at None, so the form stays open and the
            ' same boxes are retried.
            Assert.Equal(DialogResult.None, frm.DialogResult)
            frm.txtOldPWD.Text = "first12345"
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Using closer As New DialogCloser(), mdi As New frmMainMDI()
            ' After the change, the main window's lock must refuse the old password (menus stay
            ' disabled) and accept the new one.
            mdi.mnuFileLock.PerformClick()
            mdi.txtUserPWD.Text = "first12345"
            Press(mdi.btnUnLock)
            Assert.False(mdi.MenuStrip.Enabled)
            mdi.txtUserPWD.Text = "Second#2345"
            Press(mdi.btnUnLock)
            Assert.True(mdi.MenuStrip.Enabled)
        End Using
        Assert.Equal(DialogResult.None, Login(id, "first12345"))
        Assert.Equal(DialogResult.OK, Login(id, "Second#2345"))
    End Sub

    ''' <summary>The job log lists the login; its 출력 prints from the preview's print button through the print
    ''' dialog to the printer (the CUPS PDF printer that .ci/run sets up), and the PDF holds the row.</summary>
    <Fact>
    Public Sub JobLogListShowsTheLoginAndPrints()
        Dim id As String = NewID()
        NewAccount(id, "first12345")
        Assert.Equal(DialogResult.OK, Login(id, "first12345"))
        ' since is one second before the print and is compared with PDF write times, so only files
        ' from this run count. printing makes the preview's print start once, however often the
        ' preview reaches OnDialog.
        Dim since As Date = Now.AddSeconds(-1), printing As Boolean
        Using errs As New ErrorLog(), closer As New DialogCloser(), frm As New frmFileJobList()
            closer.OnDialog = Function(f As Form)
                                  ' The preview and the print dialog are told apart by whether a
                                  ' ToolBar sits among the form's top-level controls.
                                  Dim bar As ToolBar = f.Controls.OfType(Of ToolBar)().FirstOrDefault()
                                  If bar Is Nothing Then            ' the print dialog: OK on the default printer
                                      ' The print dialog is confirmed through its AcceptButton, so
                                      ' the default printer is used.
                                      CType(f.AcceptButton, Button).PerformClick()
                                  ElseIf Not printing Then          ' the preview: its print button, once, from its own loop
                                      printing = True
                                      f.BeginInvoke(New Action(Sub()
                                                                   ' ToolBar's non-public OnButtonClick is invoked by
                                                                   ' reflection with the first button, as a click on it
                                                                   ' would be. Setting DialogResult to Cancel then
                                                                   ' closes the preview.
                                                                   GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
                                                                   f.DialogResult = DialogResult.Cancel
                                                               End Sub))
                                  End If
                                  Return True
                              End Function
            frm.Show()
            ' A fresh account that logged in once has exactly one job-log row, and its fourth
            ' column names the login with the ID.
            Assert.Equal(1, frm.lvList.Items.Count)
            Assert.Contains("로그인(" & id & ")", frm.lvList.Items(0).SubItems(3).Text)
            ' A keyword that matches nothing empties the list, and an empty keyword fills it again
            ' before printing.
            frm.txtSearchKeyword.Text = "없는작업"
            frm.btnSearch.PerformClick()
            Assert.Equal(0, frm.lvList.Items.Count)
            frm.txtSearchKeyword.Text = ""
            frm.btnSearch.PerformClick()
            Press(frm.btnPrint.btnMyButtons)
            Assert.Equal("", errs.Text)
        End Using
        ' cups-pdf writes the job into the PDF folder of the user's home
        Dim pdfs As String = IO.Path.Combine(IO.File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5), "PDF")
        Dim text As String = ""
        ' Polls up to 60 times at 500 ms, about 30 seconds. Each pass converts the last PDF (in
        ' GetFiles order) written since `since` to UTF-8 text on stdout, and stops early once
        ' "(acc" appears. If it never appears, text keeps the last conversion and the asserts
        ' below fail.
        For i As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            Dim pdf As String = If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs, "*.pdf").Where(Function(x) IO.File.GetLastWriteTime(x) >= since).LastOrDefault(), Nothing)
            If pdf Is Nothing Then Continue For
            Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-enc UTF-8 """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8})
                text = p.StandardOutput.ReadToEnd()
            End Using
            If text.Contains("(acc") Then Exit For
        Next
        ' the title, and the row's "로그인(acc…)": Mono's printer fonts keep some glyphs (Hangul, digits)
        ' from pdftotext under the Korean code page, so the row is found by its Latin start
        Assert.Contains("작업내역", text)
        Assert.Contains("(acc", text)
    End Sub

    <Fact>
    Public Sub EndOfUseEndsTheCompanyAndItsLoginIsRefused()
        Dim id As String = NewID()
        NewAccount(id, "first12345")
        Assert.Equal(DialogResult.OK, Login(id, "first12345"))
        Using closer As New DialogCloser(), frm As New frmFileUserEnd()
            frm.Show()
            ' The form opens with the logged-in user's ID already filled in.
            Assert.Equal(id, frm.txtUserID.Text)
            frm.txtUserPWD.Text = "wrong12345"
            frm.chkAgree.Checked = True
            frm.btnOK.PerformClick()
            ' A wrong password is refused even with the agreement checked, and the form stays open
            ' for the retry.
            Assert.Contains("입력한 정보가 일치하지 않습니다", closer.AllText)
            frm.txtUserPWD.Text = "first12345"
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Using closer As New DialogCloser()
            ' Once use is ended, logging in fails and the closer records the "이용 종료된 아이디입니다"
            ' message.
            Assert.Equal(DialogResult.None, Login(id, "first12345"))
            Assert.Contains("이용 종료된 아이디입니다", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub SuperAdminListNeedsADeveloperPassword()
        LoginGuest()
        Using errs As New ErrorLog(), closer As New DialogCloser(), frm As New frmMainLoginSuper()
            frm.Show()
            ' The company-status combo must be filled with more than five entries as the form
            ' opens.
            Assert.True(frm.cboCompanyStatus.Items.Count > 5)
            ' "guest" is not accepted as the list's password, so the search gives no rows and
            ' reports nothing on stderr.
            frm.txtPassword.Text = "guest"
            frm.btnSearch.PerformClick()
            Assert.Equal(0, frm.lvList.Items.Count)
            Assert.Equal("", errs.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowMenusLockTogglesAndTimers()
        LoginGuest()
        Using errs As New ErrorLog(), closer As New DialogCloser(), mdi As New frmMainMDI()
            ' lock and unlock with the password
            mdi.mnuFileLock.PerformClick()
            ' Locking disables the menu strip. A wrong password keeps it disabled, and the guest
            ' password "guest" restores it.
            Assert.False(mdi.MenuStrip.Enabled)
            mdi.txtUserPWD.Text = "wrong"
            Press(mdi.btnUnLock)
            Assert.False(mdi.MenuStrip.Enabled)
            mdi.txtUserPWD.Text = "guest"
            Press(mdi.btnUnLock)
            Assert.True(mdi.MenuStrip.Enabled)
            ' view toggles are kept in the settings
            mdi.ToolBarToolStripMenuItem.Checked = False
            mdi.ToolBarToolStripMenuItem.PerformClick()
            Assert.Equal(mdi.ToolBarToolStripMenuItem.Checked, RaldeLin.My.MySettings.Default.SET_MAINFORM_IS_TOOLBAR)
            mdi.mnuWindowAttendList.PerformClick()
            Assert.Equal(mdi.mnuWindowAttendList.Checked, RaldeLin.My.MySettings.Default.SET_MAINFORM_IS_ATTENDTOOL)
            ' the super-admin login is refused while the attendance desk runs
            VAR_IS_ATTEND_MANAGER_RUN = True
            mdi.mnuAdminChangeLogin.PerformClick()
            VAR_IS_ATTEND_MANAGER_RUN = False
            Assert.Contains("출입메니져를 종료후 실행하세요", closer.AllText)
            ' what the timers and panels read
            Assert.EndsWith("|30", fnUpdate_BillingInfo())
            fnUpdate_UserStatus()
            Assert.Equal("UA", VAR_COMPANY_STATUS)
            mdi.UcMdiAttendListPanel1.fnUpdateList_MemberAttend("")
            ' The program-info window shows the company name set by LoginGuest.
            Using info As New frmHelpProgramInfo()
                info.Show()
                Assert.Equal(VAR_COMPANY_NAME, info.LabelCompanyTitle.Text)
            End Using
            Assert.Equal("", errs.Text)
        End Using
    End Sub
End Class
