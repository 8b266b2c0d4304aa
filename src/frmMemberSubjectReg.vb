' Dialog for adding or editing one member's enrollment in a subject, with teacher, classroom, fee,
' start and end dates, monthly day and status. On load it fills the lookup combos, then either
' loads the saved enrollment through SP_Member_Subject_SELECT or, for a new one, sets the end date
' one month after the start date. Choosing a subject replaces the fee with that subject's
' configured price. OK validates the fee and either saves through SP_Member_Subject_INSERT2 or,
' when intEtcCount is nonzero or there is no member, closes with OK unsaved so the caller reads
' the values through the public fnGet functions. Every query reuses the shared cmdSQL, da and
' strConn objects, opening the connection and closing it in a Finally block.
Option Explicit On
Imports NControlLibrary3
Imports NControlLibrary3.DF
Imports NControlLibrary3.VistaControls
Imports RaldeLin.mdCommonFunction
Imports RaldeLin.mdGlobalVars

Public Class frmMemberSubjectReg
    Inherits frm1ShowDialogParent

#Region "변수선언"
    ''' <summary>
    ''' Member key: shown in the name panel and sent to both the load and save procedures; OK only
    ''' saves when it is above zero.
    ''' </summary>
    Private intMemberIdx As Integer = 0
    ''' <summary>
    ''' Enrollment key; 0 means a new enrollment. After a successful save it holds the key the
    ''' procedure returned.
    ''' </summary>
    Private intMemberSubjectIdx As Integer = 0
    ''' <summary>
    ''' Any nonzero value makes OK return DialogResult.OK without writing to the database.
    ''' </summary>
    Private intEtcCount As Integer = 0

#End Region

#Region "생성자"
    Public Sub New(ByVal inMemberIdx As Integer, ByVal inMemberSubjectIdx As Integer, ByVal inEtcCount As Integer)
        InitializeComponent()

        Me.intMemberIdx = inMemberIdx
        Me.intMemberSubjectIdx = inMemberSubjectIdx
        Me.intEtcCount = inEtcCount

        ' Insert mode comes only from the enrollment key, e.g. New(5, 0, 0) opens a blank
        ' registration while New(5, 12, 0) loads enrollment 12.
        Me.isInsert = (intMemberSubjectIdx = 0)
    End Sub

#End Region

#Region "가상함수"
    Private Sub frmLoad_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The combos are filled before lfnUpdateInfo runs, so the saved subject, teacher and
            ' classroom can be selected in them.
            Call fnSetComboClassRoom(cboClass, False)
            Call fnSetComboTeacher(cboTeacher, False)
            Call fnSetComboSubject(cboSubject, False)

            Call fnSetComboDay(cboMonthlyDay)

            '회원 이름
            UcMemberNamePanel1.SetMemberCode = CStr(intMemberIdx)
            UcMemberNamePanel1.SetEtcCount = intEtcCount

            ' Only existing enrollments show the uncollected-money panel, and only they are read
            ' back from the database.
            If isInsert = False Then
                pnUncollectMoney.Visible = True
                '정보 표시
                Call lfnUpdateInfo()
            Else
                ' AddMonths clamps to the month's length, so a start on the 31st of a month gives
                ' an end on the last day of a shorter next month.
                dtpPayDate.Value = dtpRegDate.Value.AddMonths(1)
            End If

            '종료
            isFormLoadComplete = True

            '연결된 수업 없다면 종료
            If cboSubject.Items.Count = 0 Then
                ' With no subjects configured the enrollment cannot be saved, so the form warns
                ' and closes itself right after loading.
                Call fnMessageBox(MessageType.Warning, "설정된 수업이 없습니다. 수업설정후 실행하세요.")
                Me.Close()
            End If
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region

#Region "콤보 박스 자동 선택"
    Private Sub rdoPayday_CheckedChanged(sender As Object, e As EventArgs) Handles rdoPayday.CheckedChanged
        ' The monthly-day combo is only editable while the monthly-day option is selected;
        ' lfnUpdateInfo relies on this when it sets the radios.
        cboMonthlyDay.Enabled = rdoPayday.Checked
    End Sub

    Private Sub cboSubject_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSubject.SelectedIndexChanged
        ' SelectedIndex is -1 when the combo is cleared, and then there is no subject key to look
        ' up.
        If cboSubject.SelectedIndex < 0 Then Exit Sub

        Call lfnUpdateInfo_Subject(CInt(fnComboData(cboSubject)))
    End Sub

    '기존 수업 체크
    Private Sub rdoSubjectStatus_CheckedChanged(sender As Object, e As EventArgs) Handles rdoSubjectStatusA.CheckedChanged, rdoSubjectStatusB.CheckedChanged
        ' Status radios set while loading the saved enrollment are ignored here; lfnUpdateInfo
        ' applies the chkAutoTermTF enabled rule to the loaded status itself.
        If isFormLoadComplete = False Then Exit Sub

        Try
            With CType(sender, RadioButton)
                ' Switching radios raises CheckedChanged for the one being unchecked too; only the
                ' newly checked radio continues.
                If .Checked = False Then Exit Sub
            End With

            ' Automatic term extension can only be changed while status A is selected.
            chkAutoTermTF.Enabled = rdoSubjectStatusA.Checked
            If isInsert = True Then
            Else
                If rdoSubjectStatusA.Checked = True Then
                End If

            End If
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "정보 보이기 및 수정"
    ''' <summary>
    ''' Works in two phases: the first Try fetches the rows into dtDataTable and always closes the
    ''' connection, and the second copies the rows into the controls. A failed fetch leaves the
    ''' table empty, so it also ends in the no-result report.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        '프로시져 설정
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Subject_SELECT"

            With cmdSQL.Parameters
                Call .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                .Add("@MemberSubjectIdx", SqlDbType.Int).Value = intMemberSubjectIdx
            End With
            da.SelectCommand = cmdSQL
            Call dtDataTable.Clear()

            '데이터 가져오기
            Call strConn.Open()
            Call da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Call strConn.Close()
        End Try

        Try
            With dtDataTable
                If .Rows.Count > 0 Then
                    '정보 표시
                    For Each dr As System.Data.DataRow In dtDataTable.Rows
                        ' If selecting the subject raises SelectedIndexChanged, the subject's
                        ' default fee written there is replaced by the saved Price a few lines
                        ' below, because Price is set later.
                        With dr
                            '수업
                            Call fnSetComboIdx(cboSubject, dr("SubjectIdx").ToString, dr("Subject").ToString)

                            '수강 선생님
                            Call fnSetComboIdx(cboTeacher, dr("TeacherIdx").ToString, dr("Teacher").ToString)

                            '교실
                            Call fnSetComboIdx(cboClass, dr("ClassRoomIdx").ToString, dr("ClassRoom").ToString)

                            ' A status other than A or B leaves both radios as they were.
                            Select Case dr("SubjectStatus").ToString
                                Case "A"
                                    rdoSubjectStatusA.Checked = True
                                Case "B"
                                    rdoSubjectStatusB.Checked = True
                            End Select
                            ' Reapplied here because rdoSubjectStatus_CheckedChanged returns early
                            ' until isFormLoadComplete is set.
                            chkAutoTermTF.Enabled = rdoSubjectStatusA.Checked

                            '수강료
                            Me.txtPrice.SetMoneyValue = CStr(dr("Price"))

                            '수강 등록일, 수강 만료일
                            Me.dtpRegDate.Value = CDate(dr("StartDate"))
                            Me.dtpPayDate.Value = CDate(dr("EndDate"))

                            '메모
                            Me.txtEtcMemo.Text = dr("EtcMemo").ToString

                            '자동기간연장
                            Me.chkAutoTermTF.Checked = CBool(dr("AutoTermTF"))

                            ' The flag picks exactly one radio: True selects the pay-date option
                            ' and False the monthly-day option, which enables cboMonthlyDay
                            ' through rdoPayday_CheckedChanged.
                            Me.rdoPaydate.Checked = CBool(dr("PayDateTF"))
                            Me.rdoPayday.Checked = Not dr("PayDateTF")

                            '월지정일
                            Call fnSetComboIdx(cboMonthlyDay, CStr(dr("MonthlyDay")))

                            ' Loaded only here, since the uncollected-money panel is shown only
                            ' when editing.
                            Me.txtUncollectMoney.SetMoneyValue = CStr(dr("UncollectMoney"))
                        End With
                    Next
                Else
                    ' No matching row leaves the form at its defaults, and the company key and
                    ' both indices are written to the error report.
                    Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, "결과 없음", mdGlobalVars.VAR_COMPANY_KEY & "/" & "intMemberIdx:" & intMemberIdx & "/" & "intMemberSubjectIdx:" & intMemberSubjectIdx)
                End If
            End With
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the attendance-time rows for intAttendTimeIdx and builds a summary string locally:
    ''' an optional late-check prefix, then one entry per attending weekday.
    ''' </summary>
    Private Sub lfnUpdateInfo_ByCombo(ByVal intAttendTimeIdx As Integer)
        ''프로시져 설정
        Dim strAttendDay As String = ""
        Dim dtDt As New System.Data.DataTable

        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_AttendTime_SELECT_For_Cfg"

            With cmdSQL.Parameters
                Call .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@AttendTimeIdx", SqlDbType.Int).Value = intAttendTimeIdx
            End With
            da.SelectCommand = cmdSQL
            Call dtDt.Clear()

            '데이터 가져오기
            Call strConn.Open()
            Call da.Fill(dtDt)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Call strConn.Close()
        End Try

        Try
            With dtDt
                If .Rows.Count > 0 Then
                    '정보 표시
                    For Each dr As DataRow In dtDt.Rows
                        With dr
                            '지각사용알림
                            If strAttendDay.Length = 0 Then
                                If .Item("LateCheckTF") = True Then
                                    strAttendDay = "지각사용-"
                                Else
                                    strAttendDay = ""
                                End If
                            End If

                            '수업요일, 등원 시간
                            If .Item("AttendTF") = True Then
                                ' Each attending day adds its English weekday text, its entry time
                                ' and a comma; the comma after the last entry is trimmed after the
                                ' loop.
                                strAttendDay = strAttendDay & fnFormatDateWeekday(CInt(.Item("WeekNumber")), FormatWeek.Eng) & .Item("TimeEnter") & ","
                            End If
                        End With
                    Next

                    '마지막 , 제거
                    strAttendDay = strAttendDay.TrimEnd(",")
                End If
            End With
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subject's configuration and copies its Price into the fee box; with several rows,
    ''' the last row's price remains.
    ''' </summary>
    Private Sub lfnUpdateInfo_Subject(ByVal intSubjectIdx As Integer)
        ''프로시져 설정
        Dim dtDt As New System.Data.DataTable

        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Subject_SELECT_For_Cfg"

            With cmdSQL.Parameters
                Call .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SubjectIdx", SqlDbType.Int).Value = intSubjectIdx
            End With
            da.SelectCommand = cmdSQL
            Call dtDt.Clear()

            '데이터 가져오기
            Call strConn.Open()
            Call da.Fill(dtDt)
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Call strConn.Close()
        End Try

        Try
            With dtDt
                If .Rows.Count > 0 Then
                    '정보 표시
                    For Each dr As DataRow In dtDt.Rows
                        With dr
                            '매달 자동등록 수강료 납부
                            Me.txtPrice.SetMoneyValue = CStr(.Item("Price"))
                        End With
                    Next
                Else
                    ' An unknown subject key keeps the current fee and reports the subject key and
                    ' company key.
                    Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intSubjectIdx) & "/" & VAR_COMPANY_KEY, "결과 없음")
                End If
            End With
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "저장"
    Private Function lfnSave() As Boolean
        ' Defaults to False, so any path that does not reach a positive result means not saved.
        lfnSave = False

        Dim intResult As Integer = 0

        '저장시작
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Subject_INSERT2"

            With cmdSQL.Parameters
                Call .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY

                .Add("@Memberidx", SqlDbType.Int).Value = Me.intMemberIdx
                ' 0 is sent for a new enrollment, and an existing key for an update, through the
                ' same procedure.
                .Add("@MemberSubjectidx", SqlDbType.Int).Value = Me.intMemberSubjectIdx

                '수강료
                .Add("@Price", SqlDbType.Int).Value = txtPrice.MoneyValue
                .Add("@StartDate", SqlDbType.SmallDateTime).Value = Me.dtpRegDate.Value
                .Add("@EndDate", SqlDbType.SmallDateTime).Value = Me.dtpPayDate.Value

                .Add("@EtcMemo", SqlDbType.VarChar).Value = Me.txtEtcMemo.Text

                ' The status is stored as "A" or "B", matching the values lfnUpdateInfo reads
                ' back.
                .Add("@SubjectStatus", SqlDbType.VarChar).Value = IIf(Me.rdoSubjectStatusA.Checked, "A", "B")
                .Add("@ClassRoomidx", SqlDbType.Int).Value = fnComboData(Me.cboClass)
                .Add("@Teacheridx", SqlDbType.Int).Value = fnComboData(Me.cboTeacher)
                .Add("@Subjectidx", SqlDbType.Int).Value = fnComboData(Me.cboSubject)

                '날짜 지정
                .Add("@PayDateTF", SqlDbType.Bit).Value = Me.rdoPaydate.Checked
                .Add("@MonthlyDay", SqlDbType.Int).Value = fnComboData(Me.cboMonthlyDay)

                .Add("@AutoTermTF", SqlDbType.Bit).Value = chkAutoTermTF.Checked
                ' Val turns the money value into a number before it is sent as an Int parameter.
                .Add("@UncollectMoney", SqlDbType.Int).Value = Val(Me.txtUncollectMoney.MoneyValue)
            End With

            Call strConn.Open()
            ' If the call throws, intResult stays 0, so the Select below falls into Case Else and
            ' writes a second error report.
            intResult = cmdSQL.ExecuteScalar()

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            Call strConn.Close()
        End Try

        ' The procedure's scalar is read as a key when positive, as an already-enrolled signal at
        ' -1, and as an error for anything else.
        Select Case intResult
            Case Is > 0
                lfnSave = True
                ' Keeping the returned key makes fnGetMemberSubjectIdx return the created
                ' enrollment, and makes a later save send this key.
                intMemberSubjectIdx = intResult
            Case -1
                Call fnMessageBox(MessageType.Warning, "이미 등록한 수업입니다.")
            Case Else
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intResult), "")
        End Select
    End Function

    '데이터 확인
    Private Function lfnDataVelidate() As Boolean
        ' Only the fee is checked; the function returns whatever fnValidTextBox reports for
        ' txtPrice.
        lfnDataVelidate = True

        '수강료
        lfnDataVelidate = fnValidTextBox(txtPrice, "수강료")
        If lfnDataVelidate = False Then Exit Function
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Disabled during validation and saving so a second click cannot send a second save; it is
        ' enabled again on every exit path.
        Me.btnOK.Enabled = False

        '데이터 확인
        If lfnDataVelidate() = False Then
            Me.btnOK.Enabled = True
            Exit Sub
        End If

        ' Both conditions must hold for a database save; otherwise the dialog just returns OK and
        ' leaves the caller to store the values.
        If Me.intEtcCount = 0 And intMemberIdx > 0 Then
            '데이터 저장
            If lfnSave() = True Then
                '출력
                fnShowMsg(IIf(Me.isInsert = True, MessageList.MsgNewAdd, MessageList.MsgModify))

                FUNC_REPORT.fnAddWorking(Me.Text, IIf(Me.isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), "")
                ' DialogResult is set only after a successful save, so a failed or duplicate save
                ' keeps the dialog open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.btnOK.Enabled = True
    End Sub
#End Region

#Region "외부에서 불러오는 변수"
    Public Function fnGetPrice() As Integer
        ' Read by the caller when the dialog returned OK without saving.
        Return CInt(txtPrice.MoneyValue)
    End Function

    Public Function fnGetRegDate() As DateTime
        Return dtpRegDate.Value
    End Function

    Public Function fnGetPayDate() As DateTime
        Return dtpPayDate.Value
    End Function

    Public Function fnGetEtcMemo() As String
        Return txtEtcMemo.Text
    End Function

    Public Function fnGetSubjectStatus() As String
        Return IIf(rdoSubjectStatusA.Checked, "A", "B")
    End Function

    Public Function fnGetClass() As Integer
        ' An empty classroom selection is returned as 0 rather than DBNull.
        Return IIf(fnComboData(cboClass) Is DBNull.Value, 0, fnComboData(cboClass))
    End Function

    Public Function fnGetTeacher() As Integer
        ' An empty teacher selection is returned as 0 rather than DBNull.
        Return IIf(fnComboData(cboTeacher) Is DBNull.Value, 0, fnComboData(cboTeacher))
    End Function

    Public Function fnGetSubjectIdx() As Integer
        ' Unlike the classroom and teacher getters, this one has no DBNull check.
        Return fnComboData(cboSubject)
    End Function

    Public Function fnGetMemberSubjectIdx() As Integer
        ' After a successful save this is the key that lfnSave returned, not necessarily the one
        ' passed to the constructor.
        Return intMemberSubjectIdx
    End Function
#End Region
End Class
