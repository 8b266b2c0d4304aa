Imports System.Reflection
Imports RaldeLin

Public Class AttendTests
    ''' <summary>
    ''' Shared counter that keeps member IDs distinct when TickCount has not moved between calls.
    ''' </summary>
    Private Shared seq As Integer = 0

    ' a member of the demo company with one subject (SP_Member_INSERT, SP_Member_Subject_INSERT2)
    Private Shared Function NewMember(ByVal name As String, Optional ByVal card As String = "") As Integer()
        seq += 1
        ' Keeps the low 24 bits of TickCount and appends the counter. For example, 0x1234567
        ' masked gives 0x234567 = 2311527, and seq 4 makes "23115274". The result is the school
        ' number and also the name's suffix, so members made from one prefix stay distinct yet
        ' share it for searches.
        Dim id As String = CStr(Environment.TickCount And &HFFFFFF) & seq
        ' The member insert returns the new index in its first cell, and an empty @RfCardNumber
        ' means no card. The subject insert with index 0 adds one subject to that member. Callers
        ' use element 0, the member index.
        Dim m As Integer = CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", name & id, "@SchoolID", id, "@RfCardNumber", card).Rows(0)(0))
        Dim s As Integer = CInt(Query("SP_Member_Subject_INSERT2", "@CompanyKey", VAR_COMPANY_KEY, "@Memberidx", m, "@MemberSubjectidx", 0).Rows(0)(0))
        Return {m, s}
    End Function

    ' today's week time through frmMemberAttendTime: enter minutes from now, leave at 23:59
    Private Shared Function SetToday(ByVal member As Integer, ByVal enterMinutes As Integer, ByVal late As Boolean) As Date
        ' A negative enterMinutes puts today's entry time in the past, so an arrival now is after
        ' it.
        Dim enter As Date = Now.AddMinutes(enterMinutes)
        Using frm As New frmMemberAttendTime(member)
            frm.Show()
            ' DayOfWeek converted to Integer runs from Sunday 0 to Saturday 6 and indexes the
            ' form's per-day checkbox and time-picker arrays. Leaving at 23:59 keeps every
            ' check-in of the day inside the window.
            Dim d As Integer = Now.DayOfWeek
            frm.chkDay(d).Checked = True
            frm.dtpEnter(d).Value = enter
            frm.dtpOut(d).Value = Today.AddMinutes(23 * 60 + 59)
            frm.chkLateCheck.Checked = late
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Return enter
    End Function

    ''' <summary>
    ''' Joins AttendDiv and EtcMemo of each attendance row with commas. For example, a row "A" with
    ''' no memo and a row "D" with memo "직접" give "A,D직접".
    ''' </summary>
    Private Shared Function AttendOf(ByVal member As Integer) As String
        Return String.Join(",", Query("SP_UP_Member_Attend_SELECT_FOR_MonthlyAttend", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", member).
                                Rows.Cast(Of DataRow).Select(Function(r) r("AttendDiv").ToString & r("EtcMemo").ToString))
    End Function

    ' a click on a label-based button (ucMiniButton) as the user makes it
    Private Shared Function SchoolID(ByVal member As Integer) As String
        ' Reads back the school number stored by NewMember, which the desk's keypad entry looks
        ' up.
        Return Query("SP_Member_SELECT_For_Modify", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", member).Rows(0)("SchoolID").ToString
    End Function

    <Fact>
    Public Sub DeskChecksInByNumberAndCardAndRefusesUnknownAndTwice()
        LoginGuest()
        Dim card As String = "RF" & Environment.TickCount
        Dim a = NewMember("출석가"), b = NewMember("출석나", card)
        ' Setting "B" makes the desk's keypad take school numbers.
        RaldeLin.My.MySettings.Default.SET_CFG_ReaderKeyPad = "B"     ' the keypad takes school numbers
        Using closer As New DialogCloser(), mdi As New frmMainMDI(), desk As New frmMainAttendManager(mdi)
            desk.Show()
            ' Showing the desk sets VAR_IS_ATTEND_MANAGER_RUN, and closing it clears it again.
            Assert.True(VAR_IS_ATTEND_MANAGER_RUN)
            desk.txtKeypad.Text = SchoolID(a(0))
            ' A first entry arrives ("등원"), opens a frmMainAttendAlert and adds one row to the
            ' main window's today list.
            Press(desk.btnKeypad)
            Assert.Contains("등원", desk.lblResult.Text)
            Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmMainAttendAlert)
            Assert.Equal(1, mdi.UcMdiAttendListPanel1.lvTodayAttend.Items.Count)
            desk.txtKeypad.Text = SchoolID(a(0))
            Press(desk.btnKeypad)
            Assert.Contains("이미 등원", desk.lblResult.Text)
            desk.txtKeypad.Text = "0000000"
            Press(desk.btnKeypad)
            Assert.Contains("등록되지 않은", desk.lblResult.Text)
            ' Reader data comes framed by Chr(2) before and vbCr plus Chr(3) after, with "R" as
            ' the second argument. Member b is checked in by its card this way.
            desk.fnReaderDataReceived(Chr(2) & card & vbCr & Chr(3), "R")
            desk.Close()
        End Using
        Assert.False(VAR_IS_ATTEND_MANAGER_RUN)
        ' Exactly one "A" each shows the repeated entry recorded nothing. The list then names the
        ' way of a's entry as "키패드".
        Assert.Equal("A", AttendOf(a(0)))
        Assert.Equal("A", AttendOf(b(0)))
        Dim list = Query("SP_UP_MEMBER_ATTEND_SELECT_FOR_LIST", "@CompanyKey", VAR_COMPANY_KEY, "@Keyword", "출석가")
        Assert.Equal("키패드", list.Rows(0)("WayText"))
    End Sub

    <Fact>
    Public Sub LateAgainstTheRuleTimeAndTheRuleTimeList()
        LoginGuest()
        Dim late = NewMember("지각생"), onTime = NewMember("정시생"), noCheck = NewMember("무체크")
        ' Only the member whose entry time has passed and whose late check is on gets "B". Entry
        ' in 30 minutes, or a passed entry without the check, gives "A".
        Dim lateEnter As Date = SetToday(late(0), -30, True)
        SetToday(onTime(0), 30, True)
        SetToday(noCheck(0), -30, False)
        Using desk As New frmMainAttendManager(Nothing)
            desk.Show()
            For Each m In {late, onTime, noCheck}
                ' fnAttendProcess must return True for all three members.
                Assert.True(desk.fnAttendProcess("B", SchoolID(m(0)), "K"))
            Next
            desk.Close()
        End Using
        Assert.Equal("B", AttendOf(late(0)))
        Assert.Equal("A", AttendOf(onTime(0)))
        Assert.Equal("A", AttendOf(noCheck(0)))
        Using frm As New frmAttendRuleTime()
            frm.Show()
            frm.txtSearchKeyword.Text = "지각생"
            frm.btnSearch.PerformClick()
            Dim row = frm.lvList.Items(0)
            Assert.Equal("사용", row.SubItems(4).Text)
            ' The rule-time list puts each weekday in column 5 + DayOfWeek, so on a Wednesday (3)
            ' this reads SubItems(8) as "HH:mm~23:59".
            Assert.Equal(lateEnter.ToString("HH:mm") & "~23:59", row.SubItems(5 + Now.DayOfWeek).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AbsentMembersAreMarkedBySmsCheck()
        LoginGuest()
        Dim m = NewMember("결석생")
        ' Entry 90 minutes ago with no late check, and no check-in, makes the member absent today.
        SetToday(m(0), -90, False)
        ' Saves both globals and sets them for the private fnSendSmsAbsent, called by reflection.
        ' Finally restores them, so a failure does not carry them into other tests.
        Dim guest As Boolean = VAR_IS_GUEST, absent As Boolean = VARS_CONFIG.VAR_IS_AbsentSmsUseTF
        Try
            VAR_IS_GUEST = False : VARS_CONFIG.VAR_IS_AbsentSmsUseTF = True
            Using mdi As New frmMainMDI()
                Dim fn = GetType(frmMainMDI).GetMethod("fnSendSmsAbsent", BindingFlags.NonPublic Or BindingFlags.Instance)
                Assert.True(CBool(fn.Invoke(mdi, Nothing)))
            End Using
        Finally
            VAR_IS_GUEST = guest : VARS_CONFIG.VAR_IS_AbsentSmsUseTF = absent
        End Try
        ' The absence is recorded as "E" with the memo "자동결석처리".
        Assert.Equal("E자동결석처리", AttendOf(m(0)))
    End Sub

    <Fact>
    Public Sub ByTimeListRecordsCheckedMembersAndRemoves()
        LoginGuest()
        ' Both members get the same prefix, so one search for "직접가" lists both.
        Dim a = NewMember("직접가"), b = NewMember("직접가")
        Using closer As New DialogCloser(), frm As New frmAttendByTime()
            ' Every check dialog is set to "D" with the memo "직접" before OK.
            closer.OnDialog = Function(f)
                                  Dim chk = TryCast(f, frmMemberAttendCheck)
                                  If chk Is Nothing Then Return False
                                  NControlLibrary3.DF.fnSetComboIdx(chk.cboAttendDiv, "D")
                                  chk.txtMemo.Text = "직접"
                                  chk.btnOK.PerformClick()
                                  Return True
                              End Function
            frm.Show()
            frm.txtSearchKeyword.Text = "직접가"
            ' the list holds records: the first ones come from the desk's number entry
            For Each m In {a, b}
                Using desk As New frmMainAttendManager(Nothing)
                    desk.Show()
                    desk.fnAttendProcess("B", SchoolID(m(0)), "K")
                    desk.Close()
                End Using
            Next
            frm.btnSearch.PerformClick()
            Assert.Equal(2, frm.lvList.Items.Count)
            ' Checking and selecting both rows makes Attend add a "D" record for each, going from
            ' 2 to 4 rows. Deleting the selected first row leaves 3.
            For Each it As ListViewItem In frm.lvList.Items : it.Checked = True : it.Selected = True : Next
            Press(frm.btnAttend.btnMyButtons)
            frm.btnSearch.PerformClick()
            Assert.Equal(4, frm.lvList.Items.Count)
            frm.lvList.Items(0).Selected = True
            Press(frm.btmAttendDelete.btnMyButtons)
            Assert.Equal(3, frm.lvList.Items.Count)
        End Using
        ' Splitting the joined records counts them across both members: 3 in total, one of them
        ' "D직접".
        Assert.Equal(3, (AttendOf(a(0)) & "," & AttendOf(b(0))).Split(","c).Length)
        Assert.Contains("D직접", AttendOf(a(0)) & AttendOf(b(0)))
    End Sub

    <Fact>
    Public Sub DailyListChecksOneMemberThroughTheCheckForm()
        LoginGuest()
        Dim m = NewMember("일일생")
        Using closer As New DialogCloser(), mdi As New frmMainMDI(), frm As New frmAttendDaliy(mdi)
            closer.OnDialog = Function(f)
                                  Dim chk = TryCast(f, frmMemberAttendCheck)
                                  If chk Is Nothing Then Return False
                                  ' Choosing "B" in the check dialog must show "지각" in column 7
                                  ' and count one in the status label.
                                  NControlLibrary3.DF.fnSetComboIdx(chk.cboAttendDiv, "B")
                                  chk.btnOK.PerformClick()
                                  Return True
                              End Function
            frm.Show()
            frm.txtSearchKeyword.Text = "일일생"
            frm.btnSearch.PerformClick()
            frm.lvList.Items(0).Selected = True
            Press(frm.btnAttend.btnMyButtons)
            Assert.Equal("지각", frm.lvList.Items(0).SubItems(7).Text)
            Assert.Equal("출석:1명", frm.lblStatus4.Text)
        End Using
        Assert.Equal("B", AttendOf(m(0)))
    End Sub

    <Fact>
    Public Sub MonthlyGridAndAttendanceBook()
        LoginGuest()
        Dim m = NewMember("월간생")
        ' Entry in 30 minutes without a late check, so the desk records "A".
        SetToday(m(0), 30, False)
        Using desk As New frmMainAttendManager(Nothing)
            desk.Show()
            desk.fnAttendProcess("B", SchoolID(m(0)), "K")
            desk.Close()
        End Using
        Dim days As Integer = Date.DaysInMonth(Today.Year, Today.Month)
        ' due counts the days this month that fall on today's weekday, the only day SetToday
        ' scheduled. A 31-day month starting on Monday, with today a Wednesday, gives the 3rd,
        ' 10th, 17th, 24th and 31st, so 5.
        Dim due As Integer = Enumerable.Range(1, days).Count(Function(d) New Date(Today.Year, Today.Month, d).DayOfWeek = Today.DayOfWeek)
        Using mdi As New frmMainMDI(), frm As New frmAttendMemberMonthly(mdi)
            frm.Show()
            frm.txtSearchKeyword.Text = "월간생"
            frm.btnSearch.PerformClick()
            frm.lvList.Items(0).Selected = True
            ' The monthly grid has one row per day of the month, and row Today.Day - 1 is today.
            Assert.Equal(days, frm.lvAttend.Items.Count)
            Assert.Equal("등원", frm.lvAttend.Items(Today.Day - 1).SubItems(4).Text)
            Assert.Equal("출석일수:1/" & due & "일", frm.lblStatus3.Text)
        End Using
        Using mdi As New frmMainMDI(), frm As New frmAttendAttendBook(mdi)
            frm.Show()
            frm.txtSearchKeyword.Text = "월간생"
            frm.btnSearch.PerformClick()
            ' The book puts day d at SubItems(4 + d), so day 31 is column 35 and column 36 holds
            ' the count.
            Assert.Equal("○", frm.lvList.Items(0).SubItems(4 + Today.Day).Text)
            Assert.Equal("1", frm.lvList.Items(0).SubItems(36).Text)
        End Using
        ' marked absent later that day from member info: the day no longer counts as attended
        Using closer As New DialogCloser(), mdi As New frmMainMDI(), info As New frmMemberInfo(mdi)
            closer.OnDialog = Function(f)
                                  Dim chk = TryCast(f, frmMemberAttendCheck)
                                  If chk Is Nothing Then Return False
                                  ' Choosing "E" adds an absence after the desk's "A". The monthly
                                  ' count then drops to 0 of due, though both records stay.
                                  NControlLibrary3.DF.fnSetComboIdx(chk.cboAttendDiv, "E")
                                  chk.btnOK.PerformClick()
                                  Return True
                              End Function
            info.Show()
            info.txtSearchKeyword.Text = "월간생"
            info.btnSearch.PerformClick()
            info.lvList.Items(0).Selected = True
            Press(info.btnAttend.btnMyButtons)
        End Using
        Assert.Equal("A,E", AttendOf(m(0)))
        Using mdi As New frmMainMDI(), frm As New frmAttendMemberMonthly(mdi)
            frm.Show()
            frm.txtSearchKeyword.Text = "월간생"
            frm.btnSearch.PerformClick()
            frm.lvList.Items(0).Selected = True
            Assert.Equal("출석일수:0/" & due & "일", frm.lblStatus3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeskRegistersItsSizeAsTheChosenSkin()
        LoginGuest()
        ' The skin menu is used with VAR_IS_ADMIN on, and the flag is cleared after the desk
        ' closes.
        VAR_IS_ADMIN = True     ' skins are the maker's: registered by a developer login
        Using closer As New DialogCloser(), desk As New frmMainAttendManager(Nothing)
            closer.OnDialog = Function(f)
                                  Dim reg = TryCast(f, frmMainAttendManagerSkinReg)
                                  If reg Is Nothing Then Return False
                                  reg.txtTitle.Text = "테스트스킨"
                                  reg.txtFileName.Text = "skin_test"
                                  reg.btnOK.PerformClick()
                                  Return True
                              End Function
            desk.Show()
            desk.mnuSkinReg.PerformClick()
            ' Registering takes the desk's size as the new skin and puts its title in the desk's
            ' caption.
            Assert.Contains("테스트스킨", desk.Text)
            desk.Close()
        End Using
        VAR_IS_ADMIN = False
        Dim skins = Query("SP_UP_Program_Attend_Skin_SELECT_FOR_Combo", "@IsNew", 2)
        ' The index saved as the chosen skin in the settings must point to the row titled "테스트스킨".
        Assert.Equal("테스트스킨", skins.Select("AttendSkinIdx = " & RaldeLin.My.MySettings.Default.SET_CFG_AttendManager_Skin_Idx)(0)("SkinTitle"))
    End Sub
End Class
