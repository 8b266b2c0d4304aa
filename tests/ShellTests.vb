Imports RaldeLin
Imports System.Reflection

''' <summary>The main window's shell: every menu item and toolbar button, logout and exit.</summary>
Public Class ShellTests
    Private Shared logins As Integer

    ''' <summary>Runs the action; returns the error reports (fnErrorReport's "[time] ..." lines on stderr) it made.
    ''' Read from stderr, not from %TEMP%\NControlLibrary3_error.log: other processes on the machine write there too.</summary>
    Private Shared Function ErrorReports(ByVal action As Action) As String
        Dim old As IO.TextWriter = Console.Error, sw As New IO.StringWriter()
        Console.SetError(sw)
        Try
            action()
        Finally
            Console.SetError(old)
            old.Write(sw.ToString())
        End Try
        Return String.Join(vbLf, sw.ToString().Split(CChar(vbLf)).Where(Function(l) l Like "[[]####-##-## ##:##:##]*"))
    End Function

    ''' <summary>Starts the main window as the program does; each login dialog it opens is answered once as guest.</summary>
    Private Shared Function StartMain(ByVal closer As DialogCloser) As frmMainMDI
        Dim answered As frmMainLogin = Nothing
        closer.OnDialog = Function(f As Form)
                              Dim login As frmMainLogin = TryCast(f, frmMainLogin)
                              If login Is Nothing OrElse login Is answered Then Return False
                              answered = login : logins += 1
                              login.txtUserID.Text = "guest"
                              login.txtUserPWD.Text = "guest"
                              login.btnLogin.PerformClick()
                              Return True
                          End Function
        Dim mdi As New frmMainMDI()
        mdi.Show()
        Assert.Equal("DEMO000001", VAR_COMPANY_KEY)
        Return mdi
    End Function

    Private Shared Function HasClick(ByVal item As ToolStripItem) As Boolean
        Dim key As FieldInfo = If(GetType(ToolStripItem).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Static),
                                  GetType(ToolStripItem).GetField("EventClick", BindingFlags.NonPublic Or BindingFlags.Static))
        Dim list As ComponentModel.EventHandlerList = CType(GetType(ComponentModel.Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(item), ComponentModel.EventHandlerList)
        Return list(key.GetValue(Nothing)) IsNot Nothing
    End Function

    Private Shared Iterator Function AllItems(ByVal items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        For Each item As ToolStripItem In items
            Yield item
            Dim menu As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
            If menu IsNot Nothing Then
                For Each child As ToolStripItem In AllItems(menu.DropDownItems)
                    Yield child
                Next
            End If
        Next
    End Function

    <Fact>
    Public Sub EveryMenuItemAndToolbarButtonOpensWithoutAnError()
        Dim skip() As String = {"mnuFileExit", "btnExit", "mnuFileLogout", "btnLogOut", "mnuFileLock"}
        Dim clicked As New List(Of String)
        Using closer As New DialogCloser(DialogResult.Cancel), mdi As frmMainMDI = StartMain(closer)
            Dim items = AllItems(mdi.MenuStrip.Items).Concat(AllItems(mdi.ToolStrip.Items)).Where(Function(i) (TypeOf i Is ToolStripMenuItem OrElse TypeOf i Is ToolStripButton) AndAlso HasClick(i))
            Assert.Equal("", ErrorReports(
                Sub()
                    For Each item As ToolStripItem In items.Where(Function(i) Not skip.Contains(i.Name)).ToList()
                        Dim open As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
                        item.PerformClick()
                        Application.DoEvents()
                        clicked.Add(item.Name)
                        For Each f As Form In Application.OpenForms.Cast(Of Form)().Except(open).ToArray()
                            f.Close()
                        Next
                        Dim toggle As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
                        If toggle IsNot Nothing AndAlso toggle.CheckOnClick Then toggle.PerformClick()
                    Next
                End Sub))
        End Using
        Assert.Contains("mnuMemberInfo", clicked)
        Assert.Contains("btnCfg", clicked)
    End Sub

    ''' <summary>Logout and exit ask first; logout runs the login again in the same window (cancelling that
    ''' login reaches End, which stops the process, so it is not taken here); exit closes the window and
    ''' saves the view toggles.</summary>
    <Fact>
    Public Sub LogoutLogsInAgainAndExitClosesTheWindow()
        Using closer As New DialogCloser(DialogResult.No), mdi As frmMainMDI = StartMain(closer)
            Dim first As Integer = logins
            Assert.Equal("", ErrorReports(
                Sub()
                    mdi.mnuFileLogout.PerformClick()
                    Assert.Equal(first, logins)
                    closer.Answer = DialogResult.Yes
                    mdi.btnLogOut.PerformClick()
                    Assert.Equal(first + 1, logins)
                    Assert.True(mdi.Visible)
                    Assert.NotEqual(0, VAR_USER_Idx)
                    closer.Answer = DialogResult.No
                    mdi.mnuFileExit.PerformClick()
                    Assert.True(mdi.Visible)
                    mdi.ToolBarToolStripMenuItem.Checked = True : mdi.ToolBarToolStripMenuItem.PerformClick()
                    mdi.mnuWindowAttendList.Checked = True : mdi.mnuWindowAttendList.PerformClick()
                    closer.Answer = DialogResult.Yes
                    mdi.btnExit.PerformClick()
                    Assert.False(mdi.Visible)
                    Assert.Equal(0, VAR_USER_Idx)
                End Sub))
            Assert.Contains("로그아웃하시겠습니까?", closer.AllText)
            Assert.Contains("계속 하시겠습니까?", closer.AllText)
        End Using
        ' the hidden toolbar and attendance panel were saved at the exit and are read back from disk
        Dim disk As New RaldeLin.My.MySettings()
        Assert.False(disk.SET_MAINFORM_IS_TOOLBAR OrElse disk.SET_MAINFORM_IS_ATTENDTOOL)
    End Sub

    ''' <summary>Shows the login dialog as the main window does (ShowDialog, never disposed) and tries a wrong password
    ''' in it (under Mono the message box shown from it is among its owned forms). Its text boxes' own fonts are left
    ''' finalized, as the finalizer may take them before the dialog and the box.</summary>
    Private Shared Sub ShowAndDrop(ByVal closer As DialogCloser)
        Dim driven As Boolean = False
        closer.OnDialog = Function(f As Form)
                              Dim login As frmMainLogin = TryCast(f, frmMainLogin)
                              If login Is Nothing Then Return False
                              If Not driven Then
                                  driven = True
                                  login.BeginInvoke(New MethodInvoker(Sub()
                                                                          login.txtUserID.Text = "guest" : login.txtUserPWD.Text = "wrong"
                                                                          login.btnLogin.PerformClick()
                                                                          login.DialogResult = DialogResult.Cancel
                                                                      End Sub))
                              End If
                              Return True
                          End Function
        Dim dlg As New frmMainLogin()
        dlg.ShowDialog()
        dlg.txtUserID.Font.Dispose()
        dlg.txtUserPWD.Font.Dispose()
    End Sub

    ''' <summary>A dialog left undisposed is finalized later: that ends neither the program nor its main window.</summary>
    <Fact>
    Public Sub UndisposedDialogIsFinalizedWithoutEndingTheProgram()
        Using closer As New DialogCloser(DialogResult.OK), mdi As New frmMainMDI()
            ShowAndDrop(closer)
            GC.Collect()
            GC.WaitForPendingFinalizers()
            mdi.PerformLayout()
            Application.DoEvents()
            Assert.False(mdi.IsDisposed)
            Assert.Single(closer.Messages)
        End Using
    End Sub
End Class
