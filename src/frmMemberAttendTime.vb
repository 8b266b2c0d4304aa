''' <summary>
''' A member's weekly attend times: per member subject, for each weekday whether the member comes,
''' the enter and leave times, and whether lateness is checked. Read and saved through the
''' SP_Member_WeekAttendTime_* procedures (WeekNumber 0 = Sunday .. 6 = Saturday).
''' </summary>
Public Class frmMemberAttendTime
    Private intMemberIdx As Integer = 0
    Private intMemberSubjectIdx As Integer = 0
    Private strSubjectName As String = ""
    Friend chkDay(6) As CheckBox
    Friend dtpEnter(6) As DateTimePicker
    Friend dtpOut(6) As DateTimePicker

    Public Sub New(ByVal memberIdx As Integer, Optional ByVal subjectIdx As Integer = 0)
        InitializeComponent()
        lfnInitDays()
        intMemberIdx = memberIdx
        intMemberSubjectIdx = subjectIdx
    End Sub

    ''' <summary>The member (and subject, by its name in column 3) of the list's selected row.</summary>
    Public Sub New(ByVal lv As ListView)
        InitializeComponent()
        lfnInitDays()
        If lv.SelectedItems.Count > 0 Then
            intMemberIdx = CLAS_MEMBER.fnTypeCast(lv.SelectedItems(0).Tag).prMemberIdx
            If lv.SelectedItems(0).SubItems.Count > 3 Then strSubjectName = lv.SelectedItems(0).SubItems(3).Text
        End If
    End Sub

    Private Sub lfnInitDays()
        Dim strWeek() As String = {"일", "월", "화", "수", "목", "금", "토"}
        For i As Integer = 0 To 6
            chkDay(i) = New CheckBox With {.Text = strWeek(i) & "요일", .Location = New Point(16, 80 + i * 28), .Size = New Size(80, 23), .BackColor = Color.Transparent}
            dtpEnter(i) = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True, .Location = New Point(112, 80 + i * 28), .Size = New Size(80, 21), .Value = CDate("1900-01-01 15:00")}
            dtpOut(i) = New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True, .Location = New Point(224, 80 + i * 28), .Size = New Size(80, 21), .Value = CDate("1900-01-01 18:00")}
            VistaPanel7.Controls.AddRange(New Control() {chkDay(i), dtpEnter(i), dtpOut(i)})
        Next
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_Member_WeekAttendTime_SELECT_FOR_Modify", New SqlClient.SqlParameter() { _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), New SqlClient.SqlParameter("@MemberIdx", intMemberIdx)})
            cboSubject.Items.Clear()
            For Each dRow As DataRow In dtDataTable.Rows
                If CInt(dRow("WeekNumber")) = 0 Then
                    cboSubject.Items.Add(New NControlLibrary3.CodeItems(IIf(dRow("Subject").ToString = "", "수업 " & dRow("MemberSubjectIdx").ToString, dRow("Subject").ToString), dRow("MemberSubjectIdx").ToString))
                    If strSubjectName.Length > 0 AndAlso dRow("Subject").ToString = strSubjectName Then intMemberSubjectIdx = CInt(dRow("MemberSubjectIdx"))
                End If
            Next
            isFormLoadComplete = True
            If cboSubject.Items.Count = 0 Then
                lblGuide.Text = "*등록된 수업이 없습니다. 수업을 먼저 등록하세요."
                btnOK.Enabled = False
                Exit Sub
            End If
            If Not NControlLibrary3.DF.fnSetComboIdx(cboSubject, CStr(intMemberSubjectIdx)) Then cboSubject.SelectedIndex = 0
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub cboSubject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSubject.SelectedIndexChanged
        If Not isFormLoadComplete OrElse cboSubject.SelectedIndex < 0 Then Exit Sub
        Dim intSubject As Integer = CInt(Val(NControlLibrary3.DF.fnComboData(cboSubject)))
        For Each dRow As DataRow In dtDataTable.Select("MemberSubjectIdx = " & intSubject)
            Dim i As Integer = CInt(dRow("WeekNumber"))
            chkDay(i).Checked = CBool(dRow("AttendTF"))
            If IsDate(dRow("TimeEnter").ToString) Then dtpEnter(i).Value = CDate("1900-01-01 " & dRow("TimeEnter").ToString)
            If IsDate(dRow("TimeOut").ToString) Then dtpOut(i).Value = CDate("1900-01-01 " & dRow("TimeOut").ToString)
            If i = 0 Then chkLateCheck.Checked = CBool(dRow("LateCheckTF"))
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim intSubject As Integer = CInt(Val(NControlLibrary3.DF.fnComboData(cboSubject)))
        For i As Integer = 0 To 6
            If chkDay(i).Checked AndAlso dtpOut(i).Value.TimeOfDay <= dtpEnter(i).Value.TimeOfDay Then
                fnMessageBox(NControlLibrary3.DF.MessageType.Warning, chkDay(i).Text & "의 하원 시간이 등원 시간보다 빠릅니다.") : Exit Sub
            End If
        Next
        Try
            For i As Integer = 0 To 6
                If fnGetExecProcScalar(Me.Text, "SP_Member_WeekAttendTime_UPDATE", _
                                       New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), New SqlClient.SqlParameter("@MemberIdx", intMemberIdx), _
                                       New SqlClient.SqlParameter("@MemberSubjectIdx", intSubject), New SqlClient.SqlParameter("@WeekNumber", i), _
                                       New SqlClient.SqlParameter("@AttendTF", chkDay(i).Checked), New SqlClient.SqlParameter("@LateCheckTF", chkLateCheck.Checked), _
                                       New SqlClient.SqlParameter("@TimeEnter", dtpEnter(i).Value.ToString("HH:mm")), _
                                       New SqlClient.SqlParameter("@TimeOut", dtpOut(i).Value.ToString("HH:mm"))) <= 0 Then
                    fnMessageBox(NControlLibrary3.DF.MessageType.Error, "출입 시간을 저장하지 못하였습니다.") : Exit Sub
                End If
            Next
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "출입 시간 수정:" & cboSubject.Text)
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
