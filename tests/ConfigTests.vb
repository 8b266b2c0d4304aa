Imports RaldeLin

''' <summary>Basic configuration (frmCfgBasic and its dialogs), the school grade-up, goods orders and the tax list.</summary>
Public Class ConfigTests
    ''' <summary>Lets act drive each modal form once, posted to the form's own message loop (so that the
    ''' dialogs it opens are driven too).</summary>
    Private Shared Sub Drive(ByVal closer As DialogCloser, ByVal act As Action(Of Form))
        ' Every form reaching OnDialog is taken (True). act is posted with BeginInvoke, so it runs
        ' inside the form's ShowDialog loop, and dialogs it opens pass through here and are driven
        ' too. seen makes act run once per form object, even if the same form is reported again.
        Dim seen As New HashSet(Of Form)
        closer.OnDialog = Function(f)
                              If seen.Add(f) Then f.BeginInvoke(Sub() act(f))
                              Return True
                          End Function
    End Sub

    ''' <summary>Shows a tab of frmCfgBasic the way its menu list does (a hidden tab's buttons do not click).</summary>
    Private Shared Sub Tab(ByVal frm As frmCfgBasic, ByVal tag As String)
        ' Selecting the menu item tagged tag shows its tab. First throws when no item has that
        ' tag.
        frm.lvMenu.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = tag).Selected = True
    End Sub

    Private Shared Function Pick(ByVal lv As ListView, ByVal text As String) As ListViewItem
        ' Selects the first item whose text matches exactly and returns it. First throws if there
        ' is none.
        Dim it As ListViewItem = lv.Items.Cast(Of ListViewItem).First(Function(i) i.Text = text)
        it.Selected = True
        Return it
    End Function

    Private Shared Function Names(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Function Unique(ByVal prefix As String) As String
        ' Ticks \ 10000 is milliseconds, and \ binds before Mod, so Mod keeps the last eight
        ' digits: 63812345678901 ms gives "45678901". Two calls in one millisecond get the same
        ' digits, so values needed together use different prefixes.
        Return prefix & (DateTime.Now.Ticks \ 10000 Mod 100000000).ToString()
    End Function

    <Fact>
    Public Sub SubjectIsAddedAndAnEmptyNameRefused()
        LoginGuest()
        Dim name As String = Unique("국어")
        Using closer As New DialogCloser(), frm As New frmCfgBasic()
            frm.Show()
            Drive(closer, Sub(f)
                              Dim d As frmCfgBasicSubject = DirectCast(f, frmCfgBasicSubject)
                              ' The first OK with an empty name raises the "수업명을(를) 입력하세요."
                              ' message. The name and price are then filled in, and the second OK
                              ' saves, with the price shown as typed.
                              d.btnOK.PerformClick()
                              d.txtName.Text = name : d.txtPrice.Text = "120,000"
                              d.btnOK.PerformClick()
                          End Sub)
            frm.btnSubjectAdd.PerformClick()
            Assert.Contains("수업명을(를) 입력하세요.", closer.AllText)
            Assert.Equal("120,000", Pick(frm.lvSubject, name).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClassRoomsMoveUpAndStopAtTheTop()
        LoginGuest()
        Dim a As String = Unique("A"), b As String = Unique("B")
        ' The queue hands the names to the room dialogs in the order the two Add clicks open them,
        ' so a is created before b.
        Dim q As New Queue(Of String)({a, b})
        Using closer As New DialogCloser(), frm As New frmCfgBasic()
            frm.Show()
            Drive(closer, Sub(f)
                              Dim d As frmCfgBasicClassRoom = DirectCast(f, frmCfgBasicClassRoom)
                              d.txtName.Text = q.Dequeue() : d.btnOK.PerformClick()
                          End Sub)
            Tab(frm, "ClassRoom")
            frm.btnClassRoomAdd.PerformClick()
            frm.btnClassRoomAdd.PerformClick()
            Assert.True(Array.IndexOf(Names(frm.lvClassRoom), a) < Array.IndexOf(Names(frm.lvClassRoom), b))
            Dim n As Integer = Array.IndexOf(Names(frm.lvClassRoom), b)
            Pick(frm.lvClassRoom, b)
            ' One click swaps b with a, so b moves to n - 1 and a to n. The n clicks after that
            ' are more than needed, so b must stop at 0 and stay selected.
            frm.btnClassUp.PerformClick()
            Assert.Equal(n - 1, Array.IndexOf(Names(frm.lvClassRoom), b))
            Assert.Equal(n, Array.IndexOf(Names(frm.lvClassRoom), a))
            For i As Integer = 1 To n
                frm.btnClassUp.PerformClick()
            Next
            Assert.Equal(0, Array.IndexOf(Names(frm.lvClassRoom), b))
            Assert.True(frm.lvClassRoom.Items(0).Selected)
        End Using
    End Sub

    <Fact>
    Public Sub AttendTimeSetAsASubjectTimetableCannotBeDeleted()
        LoginGuest()
        Dim title As String = Unique("평일반"), subject As String = Unique("수학")
        ' The subject is inserted directly with AttendTimeIdx 0, so it has no timetable until the
        ' dialog sets one.
        Query("SP_Company_Subject_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@Idx", 0, "@Subject", subject, "@DoTF", True, "@Price", 0, "@AttendTimeIdx", 0)
        Dim shown As String = ""
        Using closer As New DialogCloser(), frm As New frmCfgBasic()
            frm.Show()
            Drive(closer, Sub(f)
                              If TypeOf f Is frmCfgBasicAttendTime Then
                                  Dim d As frmCfgBasicAttendTime = DirectCast(f, frmCfgBasicAttendTime)
                                  d.txtName.Text = title : d.chkMon.Checked = True
                                  ' Only the time of day of these 1900 dates matters. Monday runs
                                  ' 15:00 to 18:00, which the list shows as "15:00" and the
                                  ' timetable's row 1 as "15:00-18:00".
                                  d.dtpMonS.Value = #1/1/1900 3:00:00 PM# : d.dtpMonE.Value = #1/1/1900 6:00:00 PM#
                                  d.btnOK.PerformClick()
                              Else
                                  Dim d As frmSubjectTimeTable = DirectCast(f, frmSubjectTimeTable)
                                  d.cboAttend.SelectedIndex = d.cboAttend.FindStringExact(title)
                                  shown = d.lvWeek.Items(1).SubItems(1).Text & "-" & d.lvWeek.Items(1).SubItems(2).Text
                                  d.btnOK.PerformClick()
                              End If
                          End Sub)
            Tab(frm, "AttendTime")
            frm.btnAttendTimeAdd.PerformClick()
            Dim row As ListViewItem = Pick(frm.lvAttendTime, title)
            Assert.Equal("15:00", row.SubItems(2).Text)
            Tab(frm, "Subject")
            Pick(frm.lvSubject, subject)
            frm.btnTimetable.PerformClick()
            Assert.Equal("15:00-18:00", shown)
            Dim dt As DataTable = Query("SP_Company_Subject_SELECT_For_Cfg", "@CompanyKey", VAR_COMPANY_KEY, "@SubjectIdx", CInt(frm.lvSubject.SelectedItems(0).Tag))
            ' Choosing the time in the timetable dialog must store that row's Tag as the subject's
            ' AttendTimeIdx.
            Assert.Equal(CInt(row.Tag), CInt(dt.Rows(0)("AttendTimeIdx")))
            Tab(frm, "AttendTime")
            Pick(frm.lvAttendTime, title)
            ' While a subject uses the time, the delete leaves it in the list.
            frm.btnAttendTimeDel.PerformClick()
            Assert.Contains(title, Names(frm.lvAttendTime))
        End Using
    End Sub

    <Fact>
    Public Sub TeacherLoginIdsAreBoundedByTheIdCount()
        LoginGuest()
        Dim pwd As String = "Teacher!2345", ids As New List(Of String), teachers As New List(Of String)
        Using closer As New DialogCloser(), frm As New frmCfgBasic()
            frm.Show()
            Tab(frm, "Teacher")
            Assert.True(frm.btnLoginID.Visible)
            Drive(closer, Sub(f)
                              If TypeOf f Is frmCfgBasicTeacher Then
                                  DirectCast(f, frmCfgBasicTeacher).txtName.Text = teachers.Last()
                              Else
                                  DirectCast(f, frmCfgBasicID).txtUserID.Text = ids.Last() : DirectCast(f, frmCfgBasicID).txtNewPWD1.Text = pwd
                              End If
                              ' Both dialog types are cast to frm1ShowDialogParent to click btnOK,
                              ' so each must derive from it.
                              DirectCast(f, frm1ShowDialogParent).btnOK.PerformClick()
                          End Sub)
            ' Runs at most VAR_ID_COUNT + 1 times and stops when the "모두 사용하였습니다" message appears.
            ' Exactly VAR_ID_COUNT teachers must then hold an ID ("○"), and the last teacher none.
            For i As Integer = 0 To VARS_CONFIG.VAR_ID_COUNT
                teachers.Add(Unique("선생" & i)) : ids.Add(Unique("tch" & i))
                frm.btnTeacherAdd.PerformClick()
                Pick(frm.lvTeacher, teachers.Last())
                frm.btnLoginID.PerformClick()
                If closer.AllText.Contains("모두 사용하였습니다") Then Exit For
            Next
            Dim given As Integer = frm.lvTeacher.Items.Cast(Of ListViewItem).Count(Function(t) t.SubItems(1).Text = "○")
            Assert.Equal(VARS_CONFIG.VAR_ID_COUNT, given)
            Assert.Equal("", Pick(frm.lvTeacher, teachers.Last()).SubItems(1).Text)
            ' The direct insert for one more ID must throw, so the limit holds below the form too.
            Assert.Throws(Of SqlException)(Sub() Query("SP_COMPANY_TEACHER_LOGIN_ID_INSERT", "@CompanyKey", VAR_COMPANY_KEY,
                "@TeacherIdx", CInt(frm.lvTeacher.SelectedItems(0).Tag), "@TeacherName", "x", "@UserID", Unique("over"), "@UserPWD", "x"))
            Assert.Equal(DialogResult.OK, Login(ids(0), pwd))
            Assert.False(VAR_IS_GUEST)
            ' deleting the teachers ends their IDs
            For Each t As String In teachers
                Pick(frm.lvTeacher, t)
                frm.btnTeacherDel.PerformClick()
            Next
            ' None of the teachers remain listed. Afterwards the first ID no longer logs in,
            ' because deleting its teacher ended it.
            Assert.Empty(Names(frm.lvTeacher).Intersect(teachers))
        End Using
        Assert.NotEqual(DialogResult.OK, Login(ids(0), pwd))
    End Sub

    <Fact>
    Public Sub PointDiscountAndCardAreEditedAndDuplicatesRefused()
        LoginGuest()
        Dim program As String = Unique("형제할인"), card As String = Unique("카드")
        Using closer As New DialogCloser(), frm As New frmCfgBasic()
            frm.Show()
            Drive(closer, Sub(f)
                              If TypeOf f Is frmCfgBasicPoint Then
                                  DirectCast(f, frmCfgBasicPoint).txtPoint.Text = "7"
                              ElseIf TypeOf f Is frmCfgDiscountAdd Then
                                  DirectCast(f, frmCfgDiscountAdd).txtDiscountProgram.Text = program
                                  DirectCast(f, frmCfgDiscountAdd).txtRate1.Text = "10"
                              Else
                                  DirectCast(f, frmCfgCardAdd).txtCardName.Text = card
                              End If
                              DirectCast(f, frm1ShowDialogParent).btnOK.PerformClick()
                              ' A refused duplicate leaves the dialog open without OK. Setting
                              ' Cancel closes it so the parent's ShowDialog returns.
                              If f.DialogResult <> DialogResult.OK Then f.DialogResult = DialogResult.Cancel
                          End Sub)
            Tab(frm, "Point")
            Pick(frm.lvPoint, "지각")
            frm.btnPointModify.PerformClick()
            Assert.Equal("7", Pick(frm.lvPoint, "지각").SubItems(1).Text)
            Tab(frm, "Discount")
            frm.btnDiscountAdd.PerformClick()
            frm.btnDiscountAdd.PerformClick()
            ' The second Add uses the same name and is refused, leaving one row showing "10%".
            Assert.Contains("이미 등록된 프로그램명입니다.", closer.AllText)
            Assert.Equal("10%", Pick(frm.lvDiscount, program).SubItems(1).Text)
            Tab(frm, "Card")
            frm.btnCreditCardAdd.PerformClick()
            frm.btnCreditCardAdd.PerformClick()
            Assert.Contains("이미 등록된 신용카드 이름입니다.", closer.AllText)
            Assert.Equal("0%", Pick(frm.lvCard, card).SubItems(1).Text)
            ' The card was selected by the Pick above, so this removes it.
            frm.btnCreditCardRemove.PerformClick()
            Tab(frm, "Discount")
            Pick(frm.lvDiscount, program)
            frm.btnDiscountRemove.PerformClick()
            Assert.DoesNotContain(card, Names(frm.lvCard))
            Assert.DoesNotContain(program, Names(frm.lvDiscount))
        End Using
    End Sub

    <Fact>
    Public Sub SchoolGradeUpNeedsItsOptionsThenRuns()
        LoginGuest()
        Using closer As New DialogCloser(), frm As New frmCfgSchoolGradeUp()
            frm.Show()
            ' OK with no option chosen gives a message. Choosing both second options lets it
            ' finish with OK.
            frm.btnOK.PerformClick()
            Assert.Contains("옵션을 선택하여 주세요", closer.AllText)
            frm.rdoMiddleOption2.Checked = True : frm.rdoHighOption2.Checked = True
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub GoodsOrderIsRecordedUnpaid()
        LoginGuest()
        Dim id As String = Unique("buyer"), pwd As String = "Buyer!23456"
        ' A teacher and login ID are made directly, with DF.fnReturnMD5(pwd) as the stored
        ' password, so Login with pwd works. Finally deletes the teacher whether or not the
        ' assertions pass.
        Dim teacher As Integer = CInt(Query("SP_Company_Teacher_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@Idx", 0, "@Teacher", id).Rows(0)(0))
        Query("SP_COMPANY_TEACHER_LOGIN_ID_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@TeacherIdx", teacher, "@TeacherName", id,
              "@UserID", id, "@UserPWD", NControlLibrary3.DF.fnReturnMD5(pwd))
        Try
            Assert.Equal(DialogResult.OK, Login(id, pwd))
            Using closer As New DialogCloser(), frm As New frmCfgGoodsBuyList()
                frm.Show()
                Dim before As Integer = frm.lvList.Items.Count
                ' The order dialog adds its first product and confirms. Payment and item selection
                ' are confirmed, and any other form, such as those the print button opens, is
                ' cancelled.
                Drive(closer, Sub(f)
                                  If TypeOf f Is frmProductOrderAdd Then
                                      Dim d As frmProductOrderAdd = DirectCast(f, frmProductOrderAdd)
                                      d.lvProduct.Items(0).Selected = True
                                      d.btnProductAdd.PerformClick()
                                      d.btnOK.PerformClick()
                                  ElseIf TypeOf f Is frmProductOrderPayment Then
                                      DirectCast(f, frmProductOrderPayment).btnOK.PerformClick()
                                  ElseIf TypeOf f Is frmProductOrderSelectItem Then
                                      DirectCast(f, frmProductOrderSelectItem).btnOK.PerformClick()
                                  Else
                                      f.DialogResult = DialogResult.Cancel
                                  End If
                              End Sub)
                Press(frm.btnReg)
                ' The new order is the first row, shown as "미입금" and "신용카드".
                Assert.Equal(before + 1, frm.lvList.Items.Count)
                Assert.Equal("미입금", frm.lvList.Items(0).SubItems(4).Text)
                Assert.Equal("신용카드", frm.lvList.Items(0).SubItems(5).Text)
                Press(frm.btnPrint)
            End Using
        Finally
            Query("SP_Company_Teacher_DELETE", "@Idx", teacher, "@CompanyKey", VAR_COMPANY_KEY)
        End Try
    End Sub

    <Fact>
    Public Sub TaxListShowsWhatTheStandInHolds()
        LoginGuest()
        Using closer As New DialogCloser(), frm As New frmProductTaxList()
            frm.Show()
            ' Runs the tax procedure in the other database, named by its three-part path, with the
            ' form's own date range and the user index as text. The list must show exactly as many
            ' rows as it returns.
            Dim dt As DataTable = Query("PJ_TalnemexServerDB..SP_Talnemex_Tax_SELECT_FOR_EachProgram_List", "@CompanyKey", VAR_COMPANY_KEY,
                                        "@ProgramDiv", "B", "@CustomerIdx", VAR_USER_Idx.ToString(), "@StartDate", frm.dtpDate.fnGetStartDate, "@EndDate", frm.dtpDate.fnGetEndDate)
            Assert.Equal(dt.Rows.Count, frm.lvList.Items.Count)
        End Using
    End Sub
End Class
