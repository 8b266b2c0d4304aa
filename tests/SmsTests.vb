Imports RaldeLin
Imports System.Reflection

''' <summary>SMS/LMS/MMS sending and lists, calls (caller ID) and aptitude tests.</summary>
Public Class SmsTests
    ''' <summary>
    ''' Shared by every test in the class; it builds the random phone numbers and the name tags that
    ''' let each test find its own rows among the data other runs leave behind.
    ''' </summary>
    Private Shared rnd As New Random()

    ''' <summary>Logs in and gives the demo company SMS money once (a test's own charge, through psql).</summary>
    Private Shared Sub Prepare()
        LoginGuest()
        ' A Static local keeps its value across calls for the whole process, so the demo company
        ' is charged only by the first test that calls Prepare; later tests only log in.
        Static charged As Boolean
        If charged Then Return
        Sql("INSERT INTO ""Company_SmsCharge"" (""CompanyKey"", ""ChargePoint"", ""PayedTF"", ""ChargeTF"") VALUES ('DEMO000001', 100000, true, true)")
        charged = True
    End Sub

    Private Shared Function Phone() As String
        ' Random.Next excludes its upper bound, so the suffix always has exactly eight digits and
        ' every number is 11 digits long, e.g. "010" & 12345678 gives "01012345678".
        Return "010" & rnd.Next(10000000, 99999999).ToString()
    End Function

    Private Shared Function NewMember(ByVal name As String, ByVal mobile As String, Optional ByVal deny As Boolean = False) As Integer
        ' The new member's index is read from the first cell of the first row that the procedure
        ' returns; callers use it to open member screens or ignore it.
        Return CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", name,
                          "@SmsDenyTF", deny, "@MobileC", mobile).Rows(0)(0))
    End Function

    Private Shared Function Remain() As Decimal
        ' The company's remaining SMS money; tests read it before and after sending and compare
        ' the difference with the per-message prices.
        Return CDec(Query("SP_Company_SELECT_FOR_RemindSMS2", "@CompanyKey", VAR_COMPANY_KEY).Rows(0)("RemindPrice"))
    End Function

    ''' <summary>The rows that a list form shows whose text contains s.</summary>
    Private Shared Function Rows(ByVal lv As ListView, ByVal s As String) As List(Of ListViewItem)
        ' SubItems(0) of a WinForms ListViewItem is the item's own text, so the first column is
        ' searched too; callers often pass only the last four digits of a phone number.
        Return lv.Items.Cast(Of ListViewItem)().Where(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Any(Function(x) x.Text.Contains(s))).ToList()
    End Function

    ''' <summary>Answers the send dialog once: numbers (non-member mode), text, then OK.</summary>
    Private Shared Function SendDialog(ByVal numbers As String, ByVal text As String, Optional ByVal more As Action(Of frmSmsSend) = Nothing) As Func(Of Form, Boolean)
        ' The returned handler returns False for any other form, leaving that form to the
        ' DialogCloser's default answer.
        Return Function(f)
                   Dim s = TryCast(f, frmSmsSend)
                   If s Is Nothing Then Return False
                   ' In a single-line If, both statements after the colon belong to Then, so the
                   ' duplicate-check box is flipped only when numbers are typed.
                   If numbers IsNot Nothing Then s.txtMobile.Text = numbers : s.chkDuplicateCheck.Checked = Not s.chkDuplicateCheck.Checked
                   s.txtMessage.Text = text
                   If more IsNot Nothing Then more(s)
                   s.btnOK.PerformClick()
                   ' If OK was refused and DialogResult is still None, setting Cancel closes the
                   ' modal dialog so the test does not stay blocked in ShowDialog.
                   If s.DialogResult = DialogResult.None Then s.DialogResult = DialogResult.Cancel
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub MessageMenuQueuesSmsAndLmsToTypedNumbersAndListsThem()
        Prepare()
        ' The balance is read after Prepare, so the one-time charge does not count in the
        ' difference checked below.
        Dim a = Phone(), b = Phone(), c = Phone(), before = Remain()
        Using closer As New DialogCloser(), mdi As New frmMainMDI()
            closer.OnDialog = SendDialog(a & vbCrLf & b, "hello sms")
            Press(mdi.mnuMessageSend)
            ' A 100-character message to a alone goes as one LMS.
            closer.OnDialog = SendDialog(a, New String("L"c, 100))
            Press(mdi.mnuMessageSend)
            ' split sending: 90 bytes go as two SMS of at most 80
            closer.OnDialog = SendDialog(c, New String("S"c, 90), Sub(s) s.chkSplitTF.Checked = True)
            Press(mdi.mnuMessageSend)
        End Using
        ' Worked out: "hello sms" to a and b costs 20 + 20, the 100-character LMS costs 50, and
        ' the split 90-character message costs two SMS of 20 each.
        Assert.Equal(before - 20 - 20 - 50 - 20 - 20, Remain())
        Using closer As New DialogCloser(), sms As New frmSmsList(), lms As New frmSmsListLMS()
            sms.Show() : lms.Show()
            Assert.Equal(1, Rows(sms.lvList, a.Substring(7)).Count)
            Assert.Equal(1, Rows(sms.lvList, b.Substring(7)).Count)
            ' c has two rows because the split message was queued as two SMS.
            Assert.Equal(2, Rows(sms.lvList, c.Substring(7)).Count)
            Assert.Equal("LMS", Rows(lms.lvList, a.Substring(7)).Single().Text)
            ' Column index 4 holds the send status; the LMS has not gone out yet.
            Assert.Equal("전송대기", Rows(lms.lvList, a.Substring(7)).Single().SubItems(4).Text)
        End Using
    End Sub

    <Fact>
    Public Sub MemberScreensSendReservedSkipTheRefusalListAndCancel()
        Prepare()
        ' The random tag prefixes all three names, so later lookups match only this run's members.
        Dim tag = "R" & rnd.Next(100000, 999999)
        Dim lv As New NControlLibrary3.VistaControls.VistaList()
        lv.Columns.Add("학생 이름")
        ' The columns are the member fields that each CLAS_MEMBER is built from; MobileP is left
        ' empty.
        Dim t As New DataTable() : t.Columns.Add("MemberIdx") : t.Columns.Add("MemberName") : t.Columns.Add("MobileC") : t.Columns.Add("MobileP")
        ' Each tuple is (name, refuses SMS); only the third member refuses.
        For Each m In {(tag & "가", False), (tag & "나", False), (tag & "다", True)}
            Dim mobile = Phone()
            Dim r = t.Rows.Add(NewMember(m.Item1, mobile, m.Item2), m.Item1, mobile, "")
            ' All three items are checked, so the send helper is offered every member, including
            ' the one who refuses.
            Dim item = lv.Items.Add(m.Item1) : item.Tag = New CLAS_MEMBER(r) : item.Checked = True
        Next
        Dim before = Remain()
        Using closer As New DialogCloser(), frm As New Form()
            ' The list needs check boxes and a shown parent form before it is passed to the member
            ' send helper.
            lv.CheckBoxes = True : frm.Controls.Add(lv) : frm.Show()
            closer.OnDialog = SendDialog(Nothing, "[학생이름] 내일 보강", Sub(s)
                                                                                   s.cboReceive.SelectedIndex = 2
                                                                                   s.chkReserveTF.Checked = True
                                                                               End Sub)
            Assert.True(mdCommonFunction.fnSendSMSList_ForMember(frm, lv))
        End Using
        ' Only the two members who accept SMS are charged: 2 × 20 = 40.
        Assert.Equal(before - 40, Remain())
        Using closer As New DialogCloser(), sms As New frmSmsList()
            sms.Show()
            Dim mine = Rows(sms.lvList, tag)
            ' The texts are sorted first, so the comparison does not depend on list order.
            Assert.Equal({tag & "가 내일 보강", tag & "나 내일 보강"}, mine.Select(Function(i) i.SubItems(5).Text).OrderBy(Function(x) x).ToArray())
            Assert.True(mine.All(Function(i) CDate(i.Text) > Now))          ' reserved for tomorrow
            mine(0).Checked = True : mine(0).Selected = True
            Press(sms.btnDelete)                                     ' cancel one reservation
            Assert.Single(Rows(sms.lvList, tag))
        End Using
        ' Cancelling one reserved message gives its 20 back: before - 40 + 20.
        Assert.Equal(before - 20, Remain())
    End Sub

    <Fact>
    Public Sub SendRulesLengthSplitEmptyTextAndImmediateSend()
        Prepare()
        Using closer As New DialogCloser(), s As New frmSmsSend(False)
            s.Show()
            s.txtMessage.Text = New String("a"c, 80)
            Assert.False(s.chkMmsTF.Checked)                                 ' 80 bytes: SMS
            s.txtMessage.Text = New String("a"c, 81)
            Assert.True(s.chkMmsTF.Checked)                                  ' 81 bytes: LMS
            ' The number is filled in and duplicate checking is set, so the only thing the OK
            ' click below can refuse is the blank message.
            s.txtMobile.Text = Phone() : s.chkDuplicateCheck.Checked = True
            ' A message of spaces only is treated as empty.
            s.txtMessage.Text = "  "
            s.btnOK.PerformClick()
            Assert.Equal(DialogResult.None, s.DialogResult)                  ' an empty message is refused
            Assert.Contains("문자내용", closer.AllText)
            Assert.True(Math.Abs((s.fnGetSendDate() - Now).TotalSeconds) < 5) ' not reserved: now
        End Using
        ' the procedures refuse what the form lets through: a refusing member, a bad number, no money
        Dim deny = Phone()
        NewMember("거부" & rnd.Next(), deny, True)
        ' Calls the direct-send procedure with the arguments a form send would use and returns its
        ' result code from the first cell.
        Dim send = Function(p As String) CInt(Query("SP_SEND_SMS_FOR_Direct_INVITO", "@CompanyKey", VAR_COMPANY_KEY, "@UserIdx", VAR_USER_Idx,
            "@SendDiv", "수동", "@TR_PHONE", p, "@TR_CALLBACK", "", "@TR_MSG", "x", "@ReserveTF", False, "@TR_SENDDATE", Now,
            "@MMS_TF", False, "@FILE_PATH1", "").Rows(0)(0))
        Assert.Equal(-102, send(deny))
        Assert.Equal(-1001, send("0212345678"))
        ' A company key with no charged money makes the member-send procedure return -101.
        Assert.Equal(-101, CInt(Query("SP_SEND_SMS_For_Member_INVITO", "@CompanyKey", "NOMONEY", "@TR_PHONE", Phone(), "@TR_MSG", "x").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub SavedMessagesEmoticonAndMmsImage()
        Prepare()
        Dim text = "저장문구" & rnd.Next()
        Using closer As New DialogCloser(), s As New frmSmsSend(False)
            s.Show()
            ' The saved-message view is selected so that lvMessage lists saved messages while one
            ' is added and removed.
            s.rdoViewSavedMessage.Checked = True
            s.txtMessage.Text = text
            Press(s.btnSaveCurrentMessage)
            ' Single also checks that saving added exactly one entry with this random text.
            Dim saved = s.lvMessage.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = text)
            saved.Selected = True
            Press(s.btnSaveMessageRemove)
            Assert.DoesNotContain(s.lvMessage.Items.Cast(Of ListViewItem)(), Function(i) i.Text = text)

            closer.OnDialog = Function(f)
                                  ' One handler serves both the emoticon and the MMS image
                                  ' dialogs: it picks lvImage for frmMmsImage and lvEmoticon
                                  ' otherwise, then chooses the second item (index 1) through the
                                  ' common base form's OK button.
                                  Dim lv = CType(f.Controls.Find(If(TypeOf f Is frmMmsImage, "lvImage", "lvEmoticon"), True)(0), ListView)
                                  lv.Items(1).Selected = True
                                  CType(f, frm1ShowDialogParent).btnOK.PerformClick()
                                  Return True
                              End Function
            Press(s.btnEmoticon)
            Assert.NotEqual("", s.txtMessage.Text)
            Press(s.btnMMS)
            Assert.True(s.chkMmsTF.Checked)
            ' The expected path uses image key index 1, the item that the handler selected.
            Assert.Equal("MMS\Image\" & s.imgMMS.Images.Keys(1), s.GetFilePath)
        End Using
    End Sub

    <Fact>
    Public Sub IncomingCallsShowThePopupAndLandInTheCallList()
        Prepare()
        Dim name = "전화" & rnd.Next(1000, 9999), mobile = Phone(), other = Phone()
        Dim idx = NewMember(name, mobile)
        Using closer As New DialogCloser(), mdi As New frmMainMDI()
            ' Reading Handle creates the window handle without showing the form, which the
            ' caller-ID code needs before it can raise events.
            Dim h = mdi.Handle
            mdi.txtPhone.Text = mobile
            Press(mdi.btnTestPopup)
            ' Last picks the most recently opened popup.
            Dim popup = Application.OpenForms.OfType(Of frmMainCallAlert)().Last()
            Assert.Equal(name, popup.lblName.Text)
            popup.Close()
            ' the internet phone's ring event, as its control raises it
            Dim ring = CType(GetType(AxLGUBASEOPENAPILib.AxLGUBaseOpenApi).GetField("SendRingEventEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mdi.AxLGUBaseOpenApi1), [Delegate])
            ring.DynamicInvoke(mdi.AxLGUBaseOpenApi1, New AxLGUBASEOPENAPILib._DLGUBaseOpenApiEvents_SendRingEventEvent("ISDIAL:0|CALLERID:" & other & "|AGENT:1|INEXTEN:07011112222"))
            Application.OpenForms.OfType(Of frmMainCallAlert)().Last().Close()
        End Using
        Using closer As New DialogCloser(), list As New frmMessageCallList()
            list.Show()
            ' Single expects exactly one call row for the member's unique name.
            Dim call1 = Rows(list.lvList, name).Single()
            Assert.Single(Rows(list.lvList, other.Substring(7)))
            closer.OnDialog = Function(f)
                                  Dim reg = TryCast(f, frmMessageCallReg)
                                  If reg Is Nothing Then Return False
                                  reg.txtTitle.Text = "수강 문의" : reg.btnOK.PerformClick()
                                  Return True
                              End Function
            call1.Selected = True
            Press(list.btnModify)
            ' Column index 3 shows the title entered in the registration dialog.
            Assert.Equal("수강 문의", Rows(list.lvList, name).Single().SubItems(3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AptitudeTestsAreRecordedListedModifiedAndRestarted()
        Prepare()
        Dim tag = "W" & rnd.Next(100000, 999999)
        For Each n In {tag & "가", tag & "나"}
            ' Each member gets its own select form; btnTest2 starts a test, and the message box it
            ' shows is captured by the closer.
            Using closer As New DialogCloser(), sel As New frmWmTestSelect(NewMember(n, Phone()))
                sel.Show()
                sel.btnTest2.PerformClick()
                Assert.Contains("검사를 시작", closer.AllText)
            End Using
        Next
        Using closer As New DialogCloser(), list As New frmWmResultList()
            list.Show()
            Dim mine = Rows(list.lvList, tag)
            Assert.Equal(2, mine.Count)
            Dim html As String = Nothing
            ' Handles only the modify and restart dialogs; the restart is cancelled once its test
            ' name has been read, so no new test starts.
            closer.OnDialog = Function(f)
                                  If TypeOf f Is frmWmTestModify Then
                                      CType(f, frmWmTestModify).txtEtcMemo.Text = "메모" & tag
                                      CType(f, frmWmTestModify).btnOK.PerformClick()
                                  ElseIf TypeOf f Is frmWmTestRestart Then
                                      html = CType(f, frmWmTestRestart).txtWmTestName.Text
                                      f.DialogResult = DialogResult.Cancel
                                  Else
                                      Return False
                                  End If
                                  Return True
                              End Function
            mine(0).Selected = True
            Press(list.btnWmTestModify)
            ' Only the row that was modified has a memo in column index 6.
            Assert.Equal("메모" & tag, Rows(list.lvList, tag).Single(Function(i) i.SubItems(6).Text <> "").SubItems(6).Text)
            Rows(list.lvList, tag)(0).Selected = True
            Press(list.btnWmTestRestart)
            Assert.NotEmpty(html)                                           ' the restart found its test (mono's browser keeps no page text)
        End Using
        ' With member index 0, OK opens the price help dialog, whose row count is recorded before
        ' that dialog is closed.
        Using closer As New DialogCloser(), sel As New frmWmTestSelect(0)
            Dim prices As Integer = 0
            closer.OnDialog = Function(f)
                                  If Not TypeOf f Is frmWmPriceHelp Then Return False
                                  prices = CType(f, frmWmPriceHelp).lvPrice.Items.Count : f.Close()
                                  Return True
                              End Function
            sel.Show()
            sel.btnOK.PerformClick()
            Assert.True(prices > 0)
        End Using
    End Sub
    <Fact>
    Public Sub TypedNumbersOnLineFeedLinesQueueEachValidOne()
        Prepare()
        Dim a = Phone(), b = Phone(), c = Phone(), before = Remain()
        Using closer As New DialogCloser(), mdi As New frmMainMDI()
            ' "12345" is not a valid number and is skipped; only a, b and c are queued.
            closer.OnDialog = SendDialog(a & vbLf & b & vbLf & "12345" & vbLf & c, "lf lines")
            Press(mdi.mnuMessageSend)
        End Using
        ' Three valid numbers at 20 each: before - 60.
        Assert.Equal(before - 3 * 20, Remain())
    End Sub

    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        ' Polls every 20 ms for up to 10 seconds while pumping messages, so UI events raised by
        ' the socket can be handled on this thread.
        Dim limit As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' The condition is checked once more, so a caller can assert on the result even when the
        ' wait ended by timeout.
        Return condition()
    End Function

    ''' <summary>A call on the LG U+ stand-in's port: "line number" rings the line, "DIAL line number" dials out from it,
    ''' "ANSWER" answers it, and the call is hung up the given milliseconds later (at once when 0, unanswered).</summary>
    Private Shared Sub PhoneCall(ByVal request As String, ByVal answerFor As Integer, ByVal rung As Func(Of Boolean))
        ' A local phone service on port 7070 takes the request; disposing the client at End Using
        ' hangs up the call.
        Using phone As New Net.Sockets.TcpClient("127.0.0.1", 7070)
            Dim r As New IO.StreamReader(phone.GetStream()), w As New IO.StreamWriter(phone.GetStream()) With {.AutoFlush = True}
            w.WriteLine(request)
            ' Waits until the program shows that it saw the call, then either hangs up at once
            ' (answerFor 0, a missed call) or answers.
            Assert.True(WaitFor(rung))
            If answerFor > 0 Then
                ' The line the service sends before the answer is read and discarded, so the next
                ' read gets the reply to ANSWER.
                r.ReadLine()
                w.WriteLine("ANSWER")
                Assert.Equal("ANSWERED", r.ReadLine())
                ' Keeping the connection open for answerFor milliseconds sets the call duration
                ' that the call list later shows.
                Dim hangUp As Date = Now.AddMilliseconds(answerFor)
                WaitFor(Function() Now > hangUp)
            End If
        End Using
    End Sub

    <Fact>
    Public Sub LgLineLogsInAtLoginAndItsCallsAreListedAnsweredMissedAndOutgoing()
        Prepare()
        Dim name = "벨" & rnd.Next(1000, 9999), mobile = Phone(), other = "031" & rnd.Next(1000000, 9999999).ToString(), dialled = Phone()
        Dim line = "070" & rnd.Next(10000000, 99999999).ToString()
        NewMember(name, mobile)
        ' Two VoIP lines are added for the company: the random line, whose original number
        ' 0212345678 appears in the call list, and a second provider's line.
        Dim lines = {Query("SP_Company_Cfg_Voip_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@ServiceProvider", "LG", "@PhoneNumber", line, "@OriginalNumber", "0212345678").Rows(0)(0),
                     Query("SP_Company_Cfg_Voip_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@ServiceProvider", "SS", "@PhoneNumber", "07011112222").Rows(0)(0)}
        ' The Finally block deletes both VoIP rows even when an assertion fails, so later tests do
        ' not start with these lines configured.
        Try
            Using closer As New DialogCloser(), mdi As New frmMainMDI()
                closer.OnDialog = Function(f As Form)
                                      Dim login As frmMainLogin = TryCast(f, frmMainLogin)
                                      ' Once the ID box says "guest", the same dialog is not
                                      ' driven again and is left to the closer.
                                      If login Is Nothing OrElse login.txtUserID.Text = "guest" Then Return False
                                      login.txtUserID.Text = "guest" : login.txtUserPWD.Text = "guest"
                                      login.btnLogin.PerformClick()
                                      Return True
                                  End Function
                mdi.Show()
                ' The status label shows that caller ID is running only after the login has set up
                ' the line.
                Assert.True(WaitFor(Function() mdi.lblStatusCID.Text = "CID동작 중 - LG U+"))
                For Each caller In {mobile, other}
                    ' the member's call is answered and lasts a second; the other one is missed
                    PhoneCall(line & " " & caller, If(caller = mobile, 1300, 0),
                              Function() Application.OpenForms.OfType(Of frmMainCallAlert)().Any(Function(p) p.lblPhone.Text.Replace("-", "") = caller))
                    ' Waits for the status to return to idle before the next call, so the two
                    ' calls do not overlap.
                    Assert.True(WaitFor(Function() mdi.lblStatusCID.Text.EndsWith("CID동작 중")))
                Next
                Assert.Equal(name, Application.OpenForms.OfType(Of frmMainCallAlert)().First(Function(p) p.lblPhone.Text.Replace("-", "") = mobile).lblName.Text)
                For Each p In Application.OpenForms.OfType(Of frmMainCallAlert)().ToList()
                    p.Close()
                Next
                ' Dials out from the line for 1300 ms and waits until the status shows the dialled
                ' number.
                PhoneCall("DIAL " & line & " " & dialled, 1300, Function() mdi.lblStatusCID.Text.EndsWith("전화 발신(" & dialled & ")"))
                Assert.True(WaitFor(Function() mdi.lblStatusCID.Text.EndsWith("CID동작 중")))
                ' 통화목록: duration or 부재중, line and direction of each number's call
                mdi.mnuMemberCallList.PerformClick()
                ' The dictionary is keyed by column index 1 with dashes removed; the value joins
                ' duration, shown line number and direction. Each number has made only one call,
                ' so the keys do not clash.
                Dim rows = Application.OpenForms.OfType(Of frmMessageCallList)().Single().lvList.Items.Cast(Of ListViewItem)().
                           ToDictionary(Function(i) i.SubItems(1).Text.Replace("-", ""), Function(i) i.SubItems(4).Text & " " & i.SubItems(5).Text.Replace("-", "") & " " & i.SubItems(6).Text)
                ' A 1300 ms call may be recorded as one or two seconds, so the pattern accepts 01
                ' or 02.
                Assert.Matches("^00:00:0[12] 0212345678 수신$", rows(mobile))
                Assert.Equal("부재중 0212345678 수신", rows(other))
                Assert.Matches("^00:00:0[12] 0212345678 발신$", rows(dialled))
            End Using
        Finally
            For Each idx In lines
                Query("SP_Company_Cfg_Voip_DELETE", "@CompanyKey", VAR_COMPANY_KEY, "@VoipIdx", idx)
            Next
        End Try
    End Sub
End Class
