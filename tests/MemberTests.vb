Imports RaldeLin

Public Class MemberTests
    ''' <summary>
    ''' The time of day to the millisecond as nine digits, e.g. 142305123. It is appended to every
    ''' name so a keyword search finds this run's rows among rows left by earlier runs. Substring(1,
    ''' 8) of that example is 42305123 and is used as a phone tail.
    ''' </summary>
    Private Shared ReadOnly Tag As String = DateTime.Now.ToString("HHmmssfff")

    ''' <summary>Registers a member as frmMemberReg does (SP_Member_INSERT with MemberIdx 0); returns its index.</summary>
    Public Shared Function AddMember(ByVal name As String, Optional ByVal mobile As String = "") As Integer
        ' The first cell of the procedure's result is the new member index.
        ' AMemberWithNoNameIsRefused shows it is -1 when the name is blank.
        Return CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", name,
                          "@MobileC", mobile, "@SchoolID", "").Rows(0)(0))
    End Function

    ''' <summary>
    ''' No row means no such member. Tests use the Nothing result to confirm a delete.
    ''' </summary>
    Private Shared Function Member(ByVal idx As Integer) As DataRow
        Dim dt As DataTable = Query("SP_Member_SELECT_For_Modify", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", idx)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

    ''' <summary>
    ''' DoEvents lets messages queued by Show run before OK is clicked. A save the form refuses
    ''' leaves a DialogResult other than OK.
    ''' </summary>
    Private Shared Function Save(ByVal frm As frmMemberReg) As DialogResult
        frm.Show()
        Application.DoEvents()
        frm.btnOK.PerformClick()
        Return frm.DialogResult
    End Function

    <Fact>
    Public Sub RegisterAndModifyAMember()
        LoginGuest()
        Dim idx As Integer
        ' Index 0 opens an empty form for a new member with a suggested school ID. Saving keeps
        ' that ID, and the new member starts in status N.
        Using closer As New DialogCloser(), frm As New frmMemberReg(0)
            frm.Show()
            Dim suggested As String = frm.txtSchoolID.Text
            Assert.NotEqual("", suggested)
            frm.txtMemberName.Text = "등록" & Tag
            frm.txtMotherName.Text = "어머니"
            Assert.Equal(DialogResult.OK, Save(frm))
            idx = frm.fnMemberIdx()
            Assert.True(idx > 0)
            Assert.Equal(suggested, Member(idx)("SchoolID"))
            Assert.Equal("N", Member(idx)("MemberStatus"))
        End Using
        ' Opening with the saved index loads the member for editing: the fields come back filled,
        ' and saving keeps the same index instead of inserting a new one.
        Using closer As New DialogCloser(), frm As New frmMemberReg(idx)
            frm.Show()
            Assert.Equal("등록" & Tag, frm.txtMemberName.Text)
            Assert.Equal("어머니", frm.txtMotherName.Text)
            frm.txtNickName.Text = "별명"
            Assert.Equal(DialogResult.OK, Save(frm))
            Assert.Equal(idx, frm.fnMemberIdx())
        End Using
        Assert.Equal("별명", Member(idx)("NickName"))
    End Sub

    <Fact>
    Public Sub AMemberWithNoNameIsRefused()
        LoginGuest()
        ' The form refuses an empty name, leaves fnMemberIdx at 0 and shows a message about the
        ' name. The procedure itself returns -1 for a name of a single space.
        Using closer As New DialogCloser(), frm As New frmMemberReg(0)
            frm.Show()
            frm.txtMemberName.Text = ""
            Assert.NotEqual(DialogResult.OK, Save(frm))
            Assert.Equal(0, frm.fnMemberIdx())
            Assert.Contains("이름", closer.AllText)
        End Using
        Assert.Equal(-1, CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", " ").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub SchoolIdsAreNumberedAndADuplicateNeedsConfirming()
        LoginGuest()
        Dim first As String
        Using closer As New DialogCloser(), frm As New frmMemberReg(0)
            frm.Show()
            first = frm.txtSchoolID.Text
            frm.txtMemberName.Text = "학번1" & Tag
            Assert.Equal(DialogResult.OK, Save(frm))
        End Using
        ' The closer answers the duplicate-ID confirmation with No, so reusing the first member's
        ' school ID is refused with a message naming that member. Changing Answer to Yes lets the
        ' same form save with the duplicate. The next suggested ID is the previous one plus one,
        ' compared as decimals, e.g. 1005 then 1006.
        Using closer As New DialogCloser(DialogResult.No), frm As New frmMemberReg(0)
            frm.Show()
            Assert.Equal(CStr(CDec(first) + 1), frm.txtSchoolID.Text)
            frm.txtSchoolID.Text = first
            frm.txtMemberName.Text = "학번2" & Tag
            Assert.NotEqual(DialogResult.OK, Save(frm))
            Assert.Contains("학번1" & Tag & "학생이 이미 사용중인 학번", closer.AllText)
            closer.Answer = DialogResult.Yes
            Assert.Equal(DialogResult.OK, Save(frm))
            Assert.Equal(first, Member(frm.fnMemberIdx())("SchoolID"))
        End Using
    End Sub

    ''' <summary>
    ''' Enrols the member for 100000 from today to a month ahead, in status A with subject index 0.
    ''' uncollected sets the amount still owed. The assert only checks that the procedure returned a
    ''' positive index. AnEnrolledMemberMustBeEndedBeforeItIsDeleted shows enrolment moves the
    ''' member's status to A.
    ''' </summary>
    Private Shared Sub Enrol(ByVal idx As Integer, Optional ByVal uncollected As Integer = 0)
        Assert.True(CInt(Query("SP_Member_Subject_INSERT2", "@CompanyKey", VAR_COMPANY_KEY, "@Memberidx", idx, "@MemberSubjectidx", 0,
                               "@Price", 100000, "@StartDate", Today, "@EndDate", Today.AddMonths(1), "@SubjectStatus", "A", "@Subjectidx", 0,
                               "@UncollectMoney", uncollected).Rows(0)(0)) > 0)
    End Sub

    ''' <summary>
    ''' Joins the second column of each row, the member name, with "|" in list order, e.g. "a|b".
    ''' Tests compare it exactly or search inside it.
    ''' </summary>
    Private Shared Function Names(ByVal lv As ListView) As String
        Return String.Join("|", lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
    End Function

    <Fact>
    Public Sub MemberInfoFindsAndShowsAMember()
        LoginGuest()
        Dim a As Integer = AddMember("정보가" & Tag, "01011112222"), b As Integer = AddMember("정보나" & Tag)
        ' Nothing opens the form with no member. The search panel is opened, status filter 0 is
        ' chosen, and the keyword Tag matches both new members.
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            frm.Show()
            frm.btnSearchPanelOpenClose.PerformClick()
            frm.cboMemberStatusDiv.SelectedIndex = 0
            frm.txtSearchKeyword.Text = Tag
            frm.btnSearch.PerformClick()
            Assert.Contains("정보가" & Tag, Names(frm.lvList))
            Assert.Contains("정보나" & Tag, Names(frm.lvList))
            frm.lvList.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "정보가" & Tag).Selected = True
            ' DoEvents lets the selection handling load the chosen member into UcMemberInfoBase1
            ' before it is read.
            Application.DoEvents()
            Assert.Equal(a, frm.UcMemberInfoBase1.fnGetMemberIdx)
            Assert.Equal("정보가" & Tag, frm.UcMemberInfoBase1.txtMemberName.Text)
            Assert.Equal("", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub AnEnrolledMemberMustBeEndedBeforeItIsDeleted()
        LoginGuest()
        Dim a As Integer = AddMember("졸업" & Tag)
        Enrol(a)
        Assert.Equal("A", Member(a)("MemberStatus"))
        ' Setting fnGetMemberIdx points the form straight at the member. Delete is refused while
        ' the status is A. Ending sets status C and leaves no subject in status A. A second end
        ' reports the member already ended, and only then does delete remove the row.
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            frm.Show()
            frm.UcMemberInfoBase1.fnGetMemberIdx = a
            Press(frm.btnMemberDel.btnMyButtons)
            Assert.Contains("재원상태의 학생은 삭제할 수 없습니다", closer.AllText)
            Assert.NotNull(Member(a))
            Press(frm.btnMemberEnd.btnMyButtons)
            Assert.Equal("C", Member(a)("MemberStatus"))
            Assert.Equal(0, Query("SP_Member_Subject_SELECT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", a).Select("SubjectStatus = 'A'").Length)
            Press(frm.btnMemberEnd.btnMyButtons)
            Assert.Contains("이미 졸업한 학생입니다", closer.AllText)
            Press(frm.btnMemberDel.btnMyButtons)
            Assert.Null(Member(a))
        End Using
    End Sub

    <Fact>
    Public Sub SearchFiltersByNameSchoolIdAndPhone()
        LoginGuest()
        ' The mobile is 010 plus Tag digits 2–9. With Tag 142305123 it is 01042305123, which the
        ' dashed search 010-4230-5123 finds.
        Dim a As Integer = AddMember("검색" & Tag, "010" & Tag.Substring(1, 8))
        AddMember("검색" & Tag & "둘")
        ' Each call opens frmMemberSearch with a keyword and a division code, reads the listed
        ' names and disposes the form. Code B by name finds both members, E with the dashed phone
        ' finds one, D with the name finds none, and A with the stored mobile finds one.
        Dim found = Function(keyword As String, div As String) As String
                        Using closer As New DialogCloser(), frm As New frmMemberSearch(keyword, div, False)
                            frm.Show()
                            Return Names(frm.lvList)
                        End Using
                    End Function
        Assert.Equal("검색" & Tag & "|검색" & Tag & "둘", found("검색" & Tag, "B"))
        Assert.Equal("검색" & Tag, found("010-" & Tag.Substring(1, 4) & "-" & Tag.Substring(5, 4), "E"))
        Assert.Equal("", found("검색" & Tag, "D"))
        Assert.Equal("검색" & Tag, found(CStr(Member(a)("MobileC")), "A"))
    End Sub

    <Fact>
    Public Sub CounsellingIsRecordedAndListed()
        LoginGuest()
        Dim a As Integer = AddMember("상담" & Tag)
        ' Index 0 for the second argument creates a new counselling record, whose title the first
        ' row of SP_Member_Counsel_SELECT then holds. The manager finds it by Tag, and deleting
        ' the selected row empties the list.
        Using closer As New DialogCloser(), frm As New frmMemberCounselReg(a, 0)
            frm.Show()
            frm.txtTitle.Text = "진로 상담" & Tag
            frm.txtMemo.Text = "내용"
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Assert.Equal("진로 상담" & Tag, Query("SP_Member_Counsel_SELECT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", a).Rows(0)("CounselTitle"))
        Using closer As New DialogCloser(), frm As New frmCounselManager()
            frm.Show()
            frm.txtSearchKeyword.Text = Tag
            frm.btnSearch.PerformClick()
            Assert.Equal("상담" & Tag, Names(frm.lvList))
            frm.lvList.Items(0).Selected = True
            Press(frm.btnCounselDel.btnMyButtons)
            Assert.Equal(0, frm.lvList.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MemberListsShowTheirMembers()
        LoginGuest()
        Dim a As Integer = AddMember("목록" & Tag, "01099998888")
        Enrol(a)
        ' Every form here derives from frm1MdiChildeParent, so its lvList is reached through the
        ' base type. Each must list the enrolled member and show no message. On failure, the
        ' assert text gives the form type and the collected messages.
        For Each frm As frm1MdiChildeParent In New frm1MdiChildeParent() {New frmMemberList(), New frmMemberAttendCardList(), New frmMemberSmsDenyList(), New frmMemberStatusNew()}
            Using closer As New DialogCloser()
                frm.Show()
                Application.DoEvents()
                Dim lv As ListView = CType(frm, frm1MdiChildeParent).lvList
                Assert.True(Names(lv).Contains("목록" & Tag), frm.GetType().Name & ": " & closer.AllText)
                Assert.Equal("", closer.AllText)
                frm.Close()
            End Using
        Next
    End Sub
    <Fact>
    Public Sub CardBarcodeAndLeavingWithItsUncollectedMoneySettled()
        LoginGuest()
        Dim a As Integer = AddMember("퇴원" & Tag)
        ' The member owes 50000. The card and barcode forms take the member index as a string and
        ' store each number on the member row, as read back below.
        Enrol(a, 50000)
        Using closer As New DialogCloser(), frm As New frmMemberRegRfCard(CStr(a))
            frm.Show()
            frm.txtCardNumber.Text = "RF" & Tag
            frm.btnOK.PerformClick()
            Assert.Equal("RF" & Tag, frm.fnGetCardNumber())
        End Using
        Using closer As New DialogCloser(), frm As New frmMemberRegBarcode(CStr(a))
            frm.Show()
            frm.txtBarcodeNumber.Text = "BC" & Tag
            frm.btnOK.PerformClick()
        End Using
        Assert.Equal("RF" & Tag, Member(a)("RfCardNumber"))
        Assert.Equal("BC" & Tag, Member(a)("BarcodeNumber"))
        Dim shown As String = ""
        Using closer As New DialogCloser(), frm As New frmMemberSecede(CStr(a))
            ' Handles only the uncollected-modify dialog: it records the amount the box starts
            ' with, changes it to 10000 and confirms. Returning False leaves every other form to
            ' the closer.
            closer.OnDialog = Function(f As Form)
                                  Dim m = TryCast(f, frmMemberSecedeUncollectModify)
                                  If m Is Nothing Then Return False
                                  shown = m.txtAfterPrice.MoneyValue
                                  m.txtAfterPrice.Text = "10000"
                                  m.btnOK.PerformClick()
                                  Return True
                              End Function
            frm.Show()
            ' The uncollected list shows 50,000 with a separator. Leaving the member sets status C
            ' and subject status B, lowers the amount owed to 10000, and puts the member in
            ' frmOverMemberInfo's list.
            Assert.Equal("50,000", frm.lvUncollect.Items(0).SubItems(1).Text)
            frm.lvUncollect.Items(0).Selected = True
            frm.btnUncollectModify.PerformClick()
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        ' the amount box starts at the amount owed, so an untouched box keeps it
        Assert.Equal("50000", shown)
        Assert.Equal("C", Member(a)("MemberStatus"))
        Dim subj As DataRow = Query("SP_Member_Subject_SELECT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", a).Rows(0)
        Assert.Equal("B", subj("SubjectStatus"))
        Assert.Equal(10000, CInt(subj("UncollectMoney")))
        Using closer As New DialogCloser(), frm As New frmOverMemberInfo()
            frm.Show()
            Assert.Contains("퇴원" & Tag, Names(frm.lvList))
        End Using
    End Sub

    ''' <summary>Lets act drive each modal form of type T once (posted to its own message loop); others are cancelled.</summary>
    Private Shared Sub Drive(Of T As Form)(ByVal closer As DialogCloser, ByVal act As Action(Of T))
        ' seen keeps act to one run per form instance even if the handler is called again for it.
        ' BeginInvoke queues act onto the form's message loop instead of running it inside the
        ' handler. An exception becomes a message starting with "!", which tests reject with
        ' DoesNotContain. A form that act leaves visible without a result is cancelled, so the
        ' modal call returns.
        Dim seen As New HashSet(Of Form)
        closer.OnDialog = Function(f)
                              If Not TypeOf f Is T Then Return False
                              If seen.Add(f) Then f.BeginInvoke(Sub()
                                                                     Try
                                                                         act(DirectCast(f, T))
                                                                     Catch ex As Exception
                                                                         closer.Messages.Add("!" & ex.Message)
                                                                     End Try
                                                                     If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
                                                                 End Sub)
                              Return True
                          End Function
    End Sub

    ''' <summary>
    ''' Selecting the tab and pumping messages lets the page fill. The list is the first ListView on
    ''' the page itself or one level down inside a child control. First throws if there is none.
    ''' </summary>
    Private Shared Function Tab(ByVal frm As frmMemberInfo, ByVal page As TabPage) As ListView
        frm.UcMemberInfoDetail1.TabControl1.SelectedTab = page
        Application.DoEvents()
        Return page.Controls.OfType(Of ListView)().Concat(page.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of ListView)())).First()
    End Function

    <Fact>
    Public Sub SubjectsAndPointsAreGivenFromMemberInfoAndShownInItsTabs()
        LoginGuest()
        Dim subject As String = "수학" & Tag
        ' The subject is priced 90000, so choosing it in the subject dialog shows 90,000 in the
        ' price box. The tab later shows the same amount in column 4.
        Query("SP_Company_Subject_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@Idx", 0, "@Subject", subject, "@DoTF", True, "@Price", 90000, "@AttendTimeIdx", 0)
        Dim a As Integer = AddMember("수업" & Tag)
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            frm.Show()
            frm.UcMemberInfoBase1.fnGetMemberIdx = a
            Dim d As ucMemberInfoDetail = frm.UcMemberInfoDetail1
            Drive(Of frmMemberSubjectReg)(closer, Sub(f)
                                                     f.cboSubject.SelectedIndex = f.cboSubject.FindStringExact(subject)
                                                     Assert.Equal("90,000", f.txtPrice.Text)
                                                     f.btnOK.PerformClick()
                                                 End Sub)
            Press(frm.btnSubjectReg.btnMyButtons)
            Dim lv As ListView = Tab(frm, d.TabPage2)
            Assert.Equal(subject, lv.Items(0).Text)
            Assert.Equal("90,000", lv.Items(0).SubItems(4).Text)
            ' Adds 500 points with a memo. Modifying the selected row with minus checked turns it
            ' into a deduction of -500. Remove empties the list, and a point inserted directly is
            ' then cleared by btnPointInit, which shows its message.
            Drive(Of frmMemberPointReg)(closer, Sub(f)
                                                   f.txtPoint.Text = "500" : f.txtMemo.Text = "상점"
                                                   f.btnOK.PerformClick()
                                               End Sub)
            Press(frm.btnPoint.btnMyButtons)
            lv = Tab(frm, d.TabPage6)
            Assert.Equal("500|상점", lv.Items(0).SubItems(2).Text & "|" & lv.Items(0).SubItems(3).Text)
            lv.Items(0).Selected = True
            Drive(Of frmMemberPointReg)(closer, Sub(f)
                                                   Assert.Equal("500", f.txtPoint.Text)
                                                   f.rdoMinus.Checked = True
                                                   f.btnOK.PerformClick()
                                               End Sub)
            d.btnPointModify.PerformClick()
            Assert.Equal("차감|-500", lv.Items(0).SubItems(1).Text & "|" & lv.Items(0).SubItems(2).Text)
            lv.Items(0).Selected = True
            d.btnPointRemove.PerformClick()
            Assert.Equal(0, lv.Items.Count)
            Query("SP_Member_Point_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", a, "@PointIdx", 0, "@MemberPoint", 70, "@EtcMemo", "")
            d.btnPointInit.PerformClick()
            Assert.Equal(0, Query("SP_Member_Point_SELECT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", CStr(a)).Rows.Count)
            Assert.Contains("포인트를 초기화", closer.AllText)
            Assert.DoesNotContain("!", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub APhotoPickedFromAFileIsSavedAndViewed()
        LoginGuest()
        Dim a As Integer = AddMember("사진" & Tag)
        ' A 40×50 PNG in the temp folder. Its size is checked again on the form, after saving and
        ' in the viewer.
        Dim png As String = IO.Path.Combine(IO.Path.GetTempPath(), "photo" & Tag & ".png")
        Using bmp As New Drawing.Bitmap(40, 50)
            bmp.SetPixel(1, 1, Drawing.Color.Red) : bmp.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            frm.Show()
            frm.UcMemberInfoBase1.fnGetMemberIdx = a
            Dim seen As New HashSet(Of Form)
            ' Two dialogs arrive: the photo form, and the file dialog it opens on Take. The photo
            ' form's steps are queued once per instance: set the file name, take the photo, then
            ' OK.
            closer.OnDialog = Function(f)
                                  Dim t = TryCast(f, frmMemberPhotoTake)
                                  If t Is Nothing Then ' Mono's file dialog, already in the temp folder with the file's name: its Open button
                                      f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                      Return True
                                  End If
                                  If seen.Add(f) Then t.BeginInvoke(Sub()
                                                                        t.OpenFileDialog1.FileName = png
                                                                        t.btnPhotoTake.PerformClick()
                                                                        t.btnOK.PerformClick()
                                                                    End Sub)
                                  Return True
                              End Function
            Press(frm.btnPhoto.btnMyButtons)
            Dim pic As PictureBox = frm.UcMemberInfoBase1.UcMemberPhoto1.picMemberPhoto
            Assert.Equal(New Drawing.Size(40, 50), pic.Image.Size)
            Assert.True(CType(Query("SP_Member_Photo_SELECT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", a).Rows(0)("PhotoImage"), Byte()).Length > 0)
            ' Clicking the picture opens exactly one viewer, which shows the same 40×50 image.
            Press(pic)
            Dim view As frmMemberPhotoView = Application.OpenForms.OfType(Of frmMemberPhotoView)().Single()
            Assert.Equal(New Drawing.Size(40, 50), view.picMemberPhoto.Image.Size)
            view.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MembersByClassListsTheClassMembers()
        LoginGuest()
        Dim subject As String = "반별" & Tag
        ' The new subject's index sIdx enrols two members in it. Selecting the subject must list
        ' exactly those two, compared sorted by name.
        Dim sIdx As Integer = CInt(Query("SP_Company_Subject_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@Idx", 0, "@Subject", subject, "@Price", 1000).Rows(0)(0))
        For Each name As String In {"반가" & Tag, "반나" & Tag}
            Query("SP_Member_Subject_INSERT2", "@CompanyKey", VAR_COMPANY_KEY, "@Memberidx", AddMember(name), "@MemberSubjectidx", 0, "@Price", 1000,
                  "@StartDate", Today, "@EndDate", Today.AddMonths(1), "@SubjectStatus", "A", "@Subjectidx", sIdx, "@UncollectMoney", 0)
        Next
        Using closer As New DialogCloser(), frm As New frmMemberStatusForClassDetail()
            frm.Show()
            frm.lvSubject.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = subject).Selected = True
            Application.DoEvents()
            Assert.Equal("반가" & Tag & "|반나" & Tag, String.Join("|", frm.lvMember.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderBy(Function(n) n)))
            Assert.Equal("", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub AFingerprintIsReadSavedAndRemovedFromMemberInfo()
        LoginGuest()
        Dim a As Integer = AddMember("지문" & Tag)
        ' Points the fingerprint store at a new empty temp file and attaches a scanner before the
        ' dialog reads.
        VARS_DBCONNECT.VAR_FINGERDB_PATH = IO.Path.Combine(IO.Path.GetTempPath(), "FingerDB" & Tag & ".mdb")
        IO.File.WriteAllBytes(VARS_DBCONNECT.VAR_FINGERDB_PATH, {})
        Suprema.UFScannerManager.AttachScanner({7, 8, 9})
        ' HaveFingerTF is 1 after a saved read and 0 after remove.
        Dim have = Function() CInt(Query("SP_Member_SELECT_FOR_MemberInfoDetail", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", a).Rows(0)("HaveFingerTF"))
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            frm.Show()
            frm.UcMemberInfoBase1.fnGetMemberIdx = a
            Dim d As ucMemberInfoDetail = frm.UcMemberInfoDetail1
            d.fnGetMemberIdx = a ' as the list's selection sets both
            Drive(Of frmMemberRegFingerprint)(closer, Sub(f)
                                                         f.btnRead.PerformClick()
                                                         ' Waits up to 15 seconds for the read to enable OK,
                                                         ' pumping messages every 20 ms.
                                                         Dim until As Date = Now.AddSeconds(15)
                                                         Do Until f.btnOK.Enabled OrElse Now > until
                                                             Application.DoEvents() : Threading.Thread.Sleep(20)
                                                         Loop
                                                         f.btnOK.PerformClick()
                                                     End Sub)
            Press(d.btnChangeFinger)
            Assert.True(have() = 1, closer.AllText)
            Assert.Equal("등록됨", d.txtFingerPrint.Text)
            Drive(Of frmMemberRegFingerprint)(closer, Sub(f) f.btnRemove.PerformClick())
            Press(d.btnChangeFinger)
            Assert.Equal(0, have())
            Assert.DoesNotContain("!", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub MemberInfoTabsShowPaymentsAttendanceCounsellingSmsAndCalls()
        LoginGuest()
        ' Adds a paid, charged SMS point row for the DEMO000001 company key, the key a guest
        ' session was shown to hold in LoginTests.
        Sql("INSERT INTO ""Company_SmsCharge"" (""CompanyKey"", ""ChargePoint"", ""PayedTF"", ""ChargeTF"") VALUES ('DEMO000001', 1000, true, true)")
        ' n is Tag reversed, e.g. 142305123 becomes 321503241. mobile is 011 plus Tag digits 2–9.
        Dim n As String = StrReverse(Tag), mobile As String = "011" & Tag.Substring(1, 8)
        Dim a As Integer = AddMember("탭" & n, mobile)
        ' A 30000 subject from a month ago to today, then paid in cash through frmMemberPay with
        ' code A and the last row checked. The payment tab must then show 30,000.
        Assert.True(FUNC_MEMBER.fnMember_SubjectReg(a, 30000, Today.AddMonths(-1), Today, "", "A", 0, 0, 0))
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            Using pay As New frmMemberPay(a) ' as PayTests pays in cash
                pay.Show()
                NControlLibrary3.DF.fnSetComboIdx(pay.cboPaymentDiv, "A")
                pay.lvPayment.Items(pay.lvPayment.Items.Count - 1).Checked = True
                pay.btnOK.PerformClick()
            End Using
            Assert.True(FUNC_MEMBER.fnMemberAttend(a, 0, 0, Now, "A", "출석" & n, False, False))
            Query("SP_Member_Counsel_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@Memberidx", a, "@CounselTitle", "상담" & n, "@RegDate", Now)
            Assert.True(mdCommonFunction.fnSendSMS_ForMember(frm, CStr(a), mobile, "0212345678", "문자" & n, False, Now, "A"))
            Query("SP_Company_Call_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@CallIdx", 0, "@SenderNumber", mobile, "@ReceiverLine", "07011112222")
            frm.Show()
            frm.UcMemberInfoBase1.fnGetMemberIdx = a
            Dim d As ucMemberInfoDetail = frm.UcMemberInfoDetail1
            d.fnGetMemberIdx = a ' as the list's selection sets both
            ' Selects the page, pumps messages, and joins every subitem of every row with "|", so
            ' Contains matches any column. The call list is compared without dashes against the
            ' mobile minus its 011 prefix.
            Dim shown = Function(page As TabPage, lv As ListView)
                            d.TabControl1.SelectedTab = page
                            Application.DoEvents()
                            Return String.Join("|", lv.Items.Cast(Of ListViewItem)().SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)()).Select(Function(x) x.Text))
                        End Function
            Assert.Contains("30,000", shown(d.TabPage9, d.lvPayment))
            Assert.Contains("출석" & n, shown(d.TabPage3, d.lvAttendList))
            Assert.Contains("상담" & n, shown(d.TabPage4, d.lvCounsel))
            Assert.Contains("문자" & n, shown(d.TabPage5, d.lvSMS))
            Assert.Contains(mobile.Substring(3), shown(d.TabPage7, d.lvCall).Replace("-", ""))
            Assert.Equal("", closer.AllText)
        End Using
    End Sub
    <Fact>
    Public Sub HeaderSearchBringsTheTabsToTheFoundMember()
        LoginGuest()
        Dim a As Integer = AddMember("머리가" & Tag)
        ' Member b has school ID H plus Tag and a memo. Searching that ID from the header while a
        ' is shown must switch both panels, and the memo box, to b.
        Dim b As Integer = CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", "머리나" & Tag,
                                      "@SchoolID", "H" & Tag, "@EtcMemo", "메모" & Tag).Rows(0)(0))
        Using closer As New DialogCloser(), frm As New frmMemberInfo(Nothing)
            closer.OnDialog = Function(f) TypeOf f Is frmMemberSearch ' one match: it closes itself with OK
            frm.Show()
            frm.UcMemberInfoBase1.fnGetMemberIdx = a
            frm.UcMemberInfoBase1.txtSchoolID.Text = "H" & Tag
            Press(frm.UcMemberInfoBase1.btnSearchClassNum)
            Assert.Equal(b, frm.UcMemberInfoBase1.fnGetMemberIdx)
            Assert.Equal(b, frm.UcMemberInfoDetail1.fnGetMemberIdx)
            Assert.Equal("메모" & Tag, frm.UcMemberInfoDetail1.txtEtcMemo.Text)
            Assert.Equal("", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub DetailedCounsellingShowsItsMemberAndSavesTheCategory()
        LoginGuest()
        Dim a As Integer = AddMember("상세" & StrReverse(Tag))
        ' The member index is passed as a string. The form shows that member's name, and the
        ' chosen category is what SP_3000_MEMBER_COUNSEL_SELECT_RECENT returns first.
        Using closer As New DialogCloser(), frm As New frmCounselAdd(CStr(a), True)
            frm.Show()
            Assert.Equal("상세" & StrReverse(Tag), frm.MemberNamePanel.txtName.Text)
            frm.cboCounselDiv.Text = "진로상담"
            frm.txtCounsel.Text = "내용"
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
        Assert.Equal("진로상담", Query("SP_3000_MEMBER_COUNSEL_SELECT_RECENT", "@MemberCode", CStr(a)).Rows(0)("CounselDiv"))
    End Sub

    <Fact>
    Public Sub CardAndSmsDenyListsFollowTheirFilters()
        LoginGuest()
        ' The first member gets a card, the second is SMS-denied, and the third gets neither.
        ' counts searches with filter indices 0, 1 and 2. The card list gives 3/1/2 (all, with
        ' card, without), and the SMS list 3/2/1 (all, not denied, denied).
        Dim idx() As Integer = {AddMember("가" & StrReverse(Tag)), AddMember("나" & StrReverse(Tag)), AddMember("다" & StrReverse(Tag))}
        Query("SP_Member_UPDATE_FOR_RfCard", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", idx(0), "@RfCardNumber", "R" & Tag)
        Query("SP_Member_UPDATE_FOR_SmsDeny", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", idx(1), "@SmsDenyTF", True)
        Dim counts = Function(lv As ListView, filter As ComboBox, search As Control) As String
                         Dim n As New List(Of Integer)
                         For i As Integer = 0 To 2
                             filter.SelectedIndex = i
                             Press(search)
                             n.Add(lv.Items.Count)
                         Next
                         Return String.Join("/", n)
                     End Function
        Using closer As New DialogCloser(), frm As New frmMemberAttendCardList()
            frm.Show()
            frm.cboMemberStatusDiv.SelectedIndex = 0
            frm.txtSearchKeyword.Text = StrReverse(Tag)
            Assert.Equal("3/1/2", counts(frm.lvList, frm.cboHaveCard, frm.btnSearch))
        End Using
        Using closer As New DialogCloser(), frm As New frmMemberSmsDenyList()
            frm.Show()
            frm.cboMemberStatusDiv.SelectedIndex = 0
            frm.txtSearchKeyword.Text = StrReverse(Tag)
            Assert.Equal("3/2/1", counts(frm.lvList, frm.cboSmsDeny, frm.btnSearch))
        End Using
    End Sub
End Class
