''' <summary>
''' Checks (records) or corrects a member's attendance: time, division, subject, memo, SMS and
''' points. Opened with names (FUNC_MEMBER.fnMemberAttendList) it only collects the values, which
''' the caller reads through fnGet* and records for every checked member; opened with one member it
''' records the attendance itself before closing with OK.
''' </summary>
Public Class frmMemberAttendCheck
    Private intMemberIdx As Integer = 0
    Private intMemberSubjectIdx As Integer = 0
    Private strNames As String = ""

    Public Sub New(ByVal names As String)
        InitializeComponent()
        strNames = names
    End Sub

    ''' <summary>idx: the list row's member subject (class mode); one that is not the member's counts as the member itself.</summary>
    Public Sub New(ByVal memberIdx As Integer, ByVal idx As Integer)
        InitializeComponent()
        intMemberIdx = memberIdx
        intMemberSubjectIdx = idx
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fnSetComboAttendDiv(cboAttendDiv, False)
            dtpAttendDate.Value = Now
            If intMemberIdx = 0 Then
                lblTarget.Text = strNames
                '여러 학생: 과목(SubjectIdx)
                fnSetComboSubject(cboSubject, True)
            Else
                lfnSetMember()
            End If
            isFormLoadComplete = True
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>The member's name, and the member's subjects (MemberSubjectIdx) with the member itself as 0.</summary>
    Private Sub lfnSetMember()
        Try
            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_Member_SELECT_For_Modify", New SqlClient.SqlParameter() { _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), New SqlClient.SqlParameter("@MemberIdx", intMemberIdx)})
            If dtDataTable.Rows.Count > 0 Then lblTarget.Text = dtDataTable.Rows(0)("MemberName").ToString

            cboSubject.Items.Clear()
            cboSubject.Items.Add(New NControlLibrary3.CodeItems("학생 단위 출석 체크", "0"))
            dt = fnGetExecProcSELECT(Me.Text, "SP_Member_WeekAttendTime_SELECT_FOR_Modify", New SqlClient.SqlParameter() { _
                                     New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), New SqlClient.SqlParameter("@MemberIdx", intMemberIdx)})
            For Each dRow As DataRow In dt.Rows
                If CInt(dRow("WeekNumber")) = 0 Then
                    cboSubject.Items.Add(New NControlLibrary3.CodeItems(IIf(dRow("Subject").ToString = "", "수업 " & dRow("MemberSubjectIdx").ToString, dRow("Subject").ToString), dRow("MemberSubjectIdx").ToString))
                End If
            Next
            If Not NControlLibrary3.DF.fnSetComboIdx(cboSubject, CStr(intMemberSubjectIdx)) Then cboSubject.SelectedIndex = 0
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboAttendDiv.SelectedIndex < 0 Then
            fnMessageBox(NControlLibrary3.DF.MessageType.Warning, "출석 구분을 선택하세요.") : Exit Sub
        End If
        If intMemberIdx > 0 Then
            ' One member: recorded here.
            If Not FUNC_MEMBER.fnMemberAttend(intMemberIdx, fnGetSubject, 0, fnGetAttendDateTime, fnGetAttendDiv, fnGetMemo, fnGetSendSms, fnGetPoint) Then
                fnMessageBox(NControlLibrary3.DF.MessageType.Error, "출석 기록에 실패하였습니다.") : Exit Sub
            End If
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Insert, "학생 출석 체크:" & lblTarget.Text)
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Public Function fnGetAttendDateTime() As Date
        Return dtpAttendDate.Value
    End Function
    Public Function fnGetAttendDiv() As String
        Return NControlLibrary3.DF.fnComboData(cboAttendDiv)
    End Function
    Public Function fnGetMemo() As String
        Return txtMemo.Text
    End Function
    Public Function fnGetPoint() As Boolean
        Return chkPoint.Checked
    End Function
    Public Function fnGetSendSms() As Boolean
        Return chkSendSms.Checked
    End Function
    ''' <summary>With names: the subject (SubjectIdx, 0 all); with one member: the member subject (0 the member).</summary>
    Public Function fnGetSubject() As Integer
        Return CInt(Val(NControlLibrary3.DF.fnComboData(cboSubject)))
    End Function
End Class
