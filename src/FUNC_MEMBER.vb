''' <summary>
''' Member-related helpers that run stored procedures scoped by VAR_COMPANY_KEY, either on their own
''' SqlConnection from VARS_DBCONNECT.ConnectionString or through fnGetExecProcScalar. They turn the
''' scalar result into a Boolean or a count, and report failures through fnErrorReport instead of
''' throwing. The photo routine keeps a per-member file cache under the startup folder and checks it
''' against the database's registration time. The attendance routines take their input from
''' frmMemberAttendCheck or from parameters, then refresh open forms through
''' frmMainMDI.fnUpdateAllForm. A status code drives both the list-view colouring and a numeric
''' priority that combines registration day, status, birthday and sex.
''' </summary>
Module FUNC_MEMBER
#Region "ex. 원생상태정보에서 선택된 행의 원생관련정보를 반환."
    ''' <summary>
    ''' Tar must not be Nothing, because GetType is called on it before any check. The test is a
    ''' case-insensitive substring match on the full type name, so a matching object is cast
    ''' directly. Anything else yields a fresh, empty CLAS_MEMBER rather than Nothing, so callers
    ''' always get an instance back.
    ''' </summary>
    Public Function fnGetCsData(ByVal Tar As Object) As CLAS_MEMBER
        Dim ResVal As New CLAS_MEMBER
        If InStr(Tar.GetType().ToString.ToUpper, "CLAS_MEMBER") > 0 Then
            ResVal = DirectCast(Tar, CLAS_MEMBER)
        End If
        Return ResVal
    End Function
#End Region
#Region "개인 사진 리턴"
    ''' <summary>
    ''' Returns Nothing for a code of zero or below, for a member with no photo row, and on any
    ''' database error. Otherwise it returns the image, either loaded from the local cache file or
    ''' decoded from the database. One command and one connection serve a date-only query and then a
    ''' full-image query.
    ''' </summary>
    Public Function fnReturnMemberPhoto(ByVal MemberCode As Integer) As Image
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim RDR As SqlClient.SqlDataReader
        ' Holds the RegDate read by the first query; it is compared with the cache file's creation
        ' time.
        Dim RegDate As Date
        Dim PhotoImage As Image
        ' The cache path is per member: for example, code 42 gives photo\Member_42.jpg beside the
        ' executable. Both the freshness check and the save below use it.
        Dim FolderPath As String = Application.StartupPath & "\photo\" & "Member_" & MemberCode & ".jpg"
        Dim ExistsTF As Boolean = False
        Dim ResImage As Image = Nothing

        If MemberCode <= 0 Then
            Return ResImage
        End If

        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Photo_SELECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = MemberCode
                    ' OnlyDateTF True asks only for the registration time, so the image bytes are
                    ' not transferred when the cache turns out to be current.
                    .Add("@OnlyDateTF", SqlDbType.Bit).Value = True
                End With
            End With
            CONN.Open()
            RDR = CMD.ExecuteReader()
            If RDR.HasRows = True Then
                ' If several rows come back, the last row's RegDate is the one compared with the
                ' cache file.
                While RDR.Read
                    ExistsTF = True
                    RegDate = CDate(RDR("RegDate"))
                End While
            Else
                ' With no photo row, any cached file is stale and is removed. Access and I/O
                ' errors are ignored so that a locked file does not abort the lookup; other errors
                ' are only reported.
                If IO.File.Exists(FolderPath) = True Then
                    Try
                        IO.File.Delete(FolderPath)
                    Catch ex As UnauthorizedAccessException

                    Catch ex As IO.IOException

                    Catch ex As Exception
                        fnErrorReport("FUNC_MEMBER:fnReturnMemberPhoto", ex)
                    End Try
                End If
            End If
            ' The first reader must be closed before the second ExecuteReader on the same
            ' connection, otherwise the second call fails because a reader is still open.
            RDR.Close()

            If ExistsTF = True Then
                If IO.File.Exists(FolderPath) = True Then
                    ' The cache is used only when the file was created after the photo was
                    ' registered. A photo registered at 10:00 with a file created at 11:00 is
                    ' served from disk; re-registering at 12:00 makes the file older and forces a
                    ' reload. Image.FromFile keeps the file open for as long as the returned image
                    ' lives.
                    If IO.File.GetCreationTime(FolderPath) > RegDate Then
                        Return Image.FromFile(FolderPath)
                    End If
                End If
                With CMD
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_Member_Photo_SELECT"
                    With .Parameters
                        .Clear()
                        .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                        .Add("@MemberIdx", SqlDbType.Int).Value = MemberCode
                        ' The second call, with OnlyDateTF False, fetches the PhotoImage bytes.
                        .Add("@OnlyDateTF", SqlDbType.Bit).Value = False
                    End With
                End With
                RDR = CMD.ExecuteReader()
                If RDR.HasRows = True Then
                    While RDR.Read
                        Dim ATTACH_FILENAME As Byte()
                        ATTACH_FILENAME = RDR("PhotoImage")
                        ' The MemoryStream is left open because an Image created by FromStream
                        ' needs its stream for as long as the image is used.
                        Dim MS As New IO.MemoryStream(ATTACH_FILENAME)
                        PhotoImage = Image.FromStream(MS) ' ATTACH_FILENAME Contain File to Byte
                        Try
                            ' Saving the cache is best-effort. A missing photo folder is created,
                            ' access and I/O failures are ignored, and the decoded image is still
                            ' returned when the save fails.
                            If IO.Directory.Exists(Application.StartupPath & "\photo") = False Then
                                IO.Directory.CreateDirectory(Application.StartupPath & "\photo")
                            End If
                            PhotoImage.Save(FolderPath)
                        Catch ex As UnauthorizedAccessException

                        Catch ex As IO.IOException

                        Catch ex As Exception
                            fnErrorReport("FUNC_MEMBER:fnReturnMemberPhoto", ex)
                        End Try
                        ResImage = PhotoImage
                    End While
                Else
                    ' The date query found a row but the image query did not, so ResImage is still
                    ' Nothing here.
                    Return ResImage
                End If
            Else
                ' No registration row was found, so there is nothing to return; any cached file
                ' was already deleted above.
                Return Nothing
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER:fnReturnMemberPhoto", ex)
            Return Nothing
        Finally
            ' Finally closes the connection on every return path, including the early return from
            ' the cache.
            CONN.Close()
        End Try
        Return ResImage
    End Function
#End Region
#Region "원생 출석(다건)"
    ''' <summary>
    ''' Returns 0 when nothing is checked, -1 when the attendance dialog is cancelled, and otherwise
    ''' the number of checked members whose insert returned a positive index. Every checked item's
    ''' Tag must be something CLAS_MEMBER.fnTypeCast can turn into a member.
    ''' </summary>
    Public Function fnMemberAttendList(ByVal lvList As NControlLibrary3.VistaControls.VistaList) As Integer
        If lvList.CheckedItems.Count = 0 Then
            Return 0
        End If
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim InsertIdx As Integer = 0
        Dim d_AttendDate As Date = Now()
        Dim strDiv As String = ""
        Dim intMemberSubjectIdx As Integer = 0
        Dim strMemo As String = ""
        Dim blnSendSmsTF As Boolean = False
        Dim blnPoint As Boolean = False
        Dim intSuccessCount As Integer = 0
        ' This start value is replaced by the Select below; it only survives if the Select throws.
        Dim strNamesForAttendCheck As String = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & " 외 " & lvList.CheckedItems.Count - 1

        Try
            ' Builds the dialog caption: up to three names joined by ", ", otherwise the first
            ' name plus the remaining count. For example, five checked gives the first name, " 외
            ' ", 4 and "명".
            Select Case lvList.CheckedItems.Count
                Case 1
                    strNamesForAttendCheck = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName
                Case 2
                    strNamesForAttendCheck = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & ", " & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(1).Tag).prMemberName
                Case 3
                    strNamesForAttendCheck = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & ", " & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(1).Tag).prMemberName & ", " & CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(2).Tag).prMemberName
                Case Else
                    strNamesForAttendCheck = CLAS_MEMBER.fnTypeCast(lvList.CheckedItems(0).Tag).prMemberName & " 외 " & lvList.CheckedItems.Count - 1 & "명"
            End Select

            Dim frmAttend As New frmMemberAttendCheck(strNamesForAttendCheck)
            ' The dialog values are shared by every checked member, so all of them receive the
            ' same date, subject, division, memo, SMS and point flags.
            If frmAttend.ShowDialog = Windows.Forms.DialogResult.OK Then
                d_AttendDate = frmAttend.fnGetAttendDateTime
                intMemberSubjectIdx = frmAttend.fnGetSubject
                strDiv = frmAttend.fnGetAttendDiv
                strMemo = frmAttend.fnGetMemo
                blnSendSmsTF = frmAttend.fnGetSendSms
                blnPoint = frmAttend.fnGetPoint
            Else
                Return -1
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER::fnMemberAttendList", ex)
        End Try

        Try
            ' Parameters are created once and only @MemberIdx is rewritten per item, so every
            ' other value stays identical across the loop.
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_INSERT_FOR_DIRECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = 0
                    .Add("@SubjectIdx", SqlDbType.Int).Value = intMemberSubjectIdx
                    .Add("@AttendDiv", SqlDbType.VarChar).Value = strDiv
                    .Add("@AttendWay", SqlDbType.VarChar).Value = "U"
                    .Add("@RegDate", SqlDbType.DateTime).Value = d_AttendDate
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = strMemo
                    .Add("@SendSmsTF", SqlDbType.Bit).Value = blnSendSmsTF
                    .Add("@PointTF", SqlDbType.Bit).Value = blnPoint
                End With
            End With
            CONN.Open()
            ' One open connection serves all inserts. An exception on one item jumps to the Catch,
            ' so later items are not attempted and only earlier successes are counted.
            For Each lvItem As ListViewItem In lvList.CheckedItems
                With CMD
                    .Parameters("@MemberIdx").Value = CLAS_MEMBER.fnTypeCast(lvItem.Tag).prMemberIdx
                    InsertIdx = .ExecuteScalar()
                    If InsertIdx > 0 Then
                        intSuccessCount += 1
                    End If
                End With
            Next

            ' Failures are derived rather than tracked: 5 checked and 3 positive results gives one
            ' message reporting 2 failures.
            Dim dblFailCount As Double = lvList.CheckedItems.Count - intSuccessCount
            If dblFailCount > 0 Then
                fnMessageBox(CType(10, NControlLibrary3.DF.MessageType), (lvList.CheckedItems.Count - intSuccessCount) & "명 출석실패")
            End If
            ' The Sms refresh runs once after the loop, even when some inserts failed.
            frmMainMDI.fnUpdateAllForm(frmMainMDI.UpdateFlage.Sms)
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER:fnMemberAttend", ex)
        Finally
            CONN.Close()
        End Try

        Return intSuccessCount
    End Function
#End Region
#Region "원생 출석"
    ''' <summary>
    ''' Inserts one attendance record and returns True only when the procedure returns a positive
    ''' index. Zero, negative results and exceptions are reported and return False.
    ''' </summary>
    Public Function fnMemberAttend(ByVal intMemberIdx As Integer,
                                   ByVal intMemberSubjectIdx As Integer,
                                   ByVal intAttendIdx As Integer,
                                   ByVal dtAttendDate As Date,
                                   ByVal strDiv As String,
                                   ByVal strMemo As String,
                                   ByVal isSendSmsTF As Boolean,
                                   ByVal blnPointTF As Boolean) As Boolean
        ' Super-admin sessions get True without any insert or refresh taking place.
        If VAR_IS_SUPER_ADMIN Then
            Return True
        End If

        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim MemberIdx As Integer = 0
        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_INSERT_FOR_DIRECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                    .Add("@MemberSubjectIdx", SqlDbType.Int).Value = intMemberSubjectIdx
                    .Add("@AttendIdx", SqlDbType.Int).Value = intAttendIdx
                    .Add("@RegDate", SqlDbType.DateTime).Value = dtAttendDate
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = strMemo
                    .Add("@AttendDiv", SqlDbType.VarChar).Value = strDiv
                    .Add("@AttendWay", SqlDbType.VarChar).Value = "U"
                    .Add("@SendSmsTF", SqlDbType.Bit).Value = isSendSmsTF
                    .Add("@PointTF", SqlDbType.Bit).Value = blnPointTF

                End With
            End With
            CONN.Open()
            ' ExecuteScalar's Object result is converted implicitly to Integer on assignment.
            intResultIdx = CMD.ExecuteScalar()
            Select Case intResultIdx
                Case Is > 0
                    ' A positive index triggers the same Sms refresh of open forms that the
                    ' multi-member routine uses.
                    frmMainMDI.fnUpdateAllForm(frmMainMDI.UpdateFlage.Sms)
                    blnResult = True
                Case Else
                    fnErrorReport("FUNC_MEMBER:fnMemberAttend", "결과오류", CMD.CommandText, intResultIdx)
            End Select
        Catch ex As Exception
            blnResult = False
            fnErrorReport("FUNC_MEMBER:fnMemberAttend", ex)
        Finally
            CONN.Close()
        End Try
        Return blnResult
    End Function
#End Region
#Region "원생 졸업"
    ''' <summary>
    ''' Ends a member's enrolment as of dtEndDate and returns True only for a positive procedure
    ''' result.
    ''' </summary>
    Public Function fnMemberEnd(ByVal intMembmerIdx As Integer,
                                ByVal dtEndDate As Date) As Boolean
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim MemberIdx As Integer = 0
        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_UPDATE_FOR_End"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMembmerIdx
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtEndDate

                End With
            End With
            CONN.Open()
            intResultIdx = CMD.ExecuteScalar()
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER::fnMemberEnd", ex)
        Finally
            CONN.Close()
        End Try
        ' Result codes: positive returns True, -2 shows a message, 0 means nothing changed, and
        ' anything else is reported. intResultIdx starts at 0, so after an exception the function
        ' falls into the no-change branch and returns False.
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            ' -2 is shown to the user as a message box rather than sent to fnErrorReport.
            Case -2
                fnMessageBox(7, "이미 졸업한 학생입니다.")
            Case 0
                ' 변화 없음.
            Case Else
                fnErrorReport("FUNC_MEMBER::fnMemberEnd", CMD.CommandText, intResultIdx, "")

        End Select
        Return blnResult
    End Function
#End Region
#Region "ex. 원생 퇴교"
    ''' <summary>
    ''' Runs the procedure with ExecuteNonQuery, so success means only that no exception was raised;
    ''' no result code is inspected.
    ''' </summary>
    Public Function fnMemberSecede(ByVal MemberCode As String, ByVal SecedeDiv As String, ByVal SecedeMemo As String,
                          ByVal StartDate As String, ByVal EndDate As Date, ByVal CounselReserveTF As Boolean,
                          ByVal CounselReserveDate As Date, ByVal CardReturnTF As Boolean) As Boolean
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim QRY As String = ""
        Dim RESULT_FLAG As Boolean = False

        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = ""
                With .Parameters
                    .Clear()
                    .Add("@MemberCode", SqlDbType.VarChar).Value = MemberCode
                    .Add("@SecedeDiv", SqlDbType.VarChar).Value = SecedeDiv
                    .Add("@SecedeMemo", SqlDbType.VarChar).Value = SecedeMemo
                    ' @StartDate is added only when StartDate is non-empty. The string is
                    ' converted to SmallDateTime when the command runs, so an unparsable value
                    ' raises an exception, which is reported and returns False.
                    If StartDate.Length > 0 Then
                        .Add("@StartDate", SqlDbType.SmallDateTime).Value = StartDate
                    End If
                    .Add("@EndDate", SqlDbType.SmallDateTime).Value = EndDate
                    .Add("@WorkName", SqlDbType.VarChar).Value = VAR_USER_NAME
                    .Add("@CounselReserveTF", SqlDbType.Bit).Value = CounselReserveTF
                    .Add("@CounselDate", SqlDbType.SmallDateTime).Value = CounselReserveDate
                    .Add("@CardReturnTF", SqlDbType.Bit).Value = CardReturnTF
                End With
            End With
            CONN.Open()
            CMD.ExecuteNonQuery()
            ' The work-log entry is written only after the procedure completes without error.
            fnAddWorking("원생 퇴원", FUNC_REPORT.WorkingLogDiv.Run, "원생 퇴원", "")
            RESULT_FLAG = True
        Catch ex As Exception
            RESULT_FLAG = False
            fnErrorReport("FUNC_MEMBER:fnMemberSecede", ex)
        Finally
            CONN.Close()
        End Try
        Return RESULT_FLAG
    End Function
#End Region
#Region "원생 삭제"
    ''' <summary>
    ''' Index 0 is rejected before any connection is opened. A positive result returns True and 0
    ''' means nothing changed. Negative results are reported with the company key and member index
    ''' as context; an exception leaves the result at 0 and so returns False.
    ''' </summary>
    Public Function fnMemberDelete(ByVal intMembmerIdx As Integer) As Boolean
        If intMembmerIdx = 0 Then
            Return False
        End If
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim intResultIdx As Integer = 0
        Dim blnResult As Boolean = False
        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_UPDATE_FOR_Delete"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMembmerIdx

                End With
            End With
            CONN.Open()
            intResultIdx = CMD.ExecuteScalar()
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER::fnMemberEnd", ex)
        Finally
            CONN.Close()
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Is = 0
                ' 변화 없음.
            Case Else
                fnErrorReport("FUNC_MEMBER::fnMemberEnd", CMD.CommandText, intResultIdx, VAR_COMPANY_KEY & "/" & intMembmerIdx)

        End Select
        Return blnResult
    End Function
#End Region
#Region "원생 상담 신규 입력"
    ''' <summary>
    ''' A new counsel passes index 0 with blnAddTF False, so the form is built with its (code,
    ''' index) constructor.
    ''' </summary>
    Public Function fnCallMemberCounselAdd(ByVal strMemberCode As String) As Boolean
        Return fnCallMemberCounselModify(strMemberCode, 0, False)
    End Function
    ''' <summary>
    ''' ex. 원생 상담 추가 신규 입력
    ''' </summary>
    ''' <param name="strMemberCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fnCallMemberAddCounselAdd(ByVal strMemberCode As String) As Boolean
        ' blnAddTF True selects the form's (code, True) constructor, so the index 0 passed here is
        ' not used.
        Return fnCallMemberCounselModify(strMemberCode, 0, True)
    End Function
#Region "원생 상담 수정"
    Public Function fnCallMemberCounselModify(ByVal strMemberCode As String,
                                         ByVal intMemberCounselIdx As Integer) As Boolean
        ' The two-argument overload keeps blnAddTF False, so the form opens the given counsel
        ' index.
        Return fnCallMemberCounselModify(strMemberCode, intMemberCounselIdx, False)
    End Function
    ''' <summary>
    ''' 원생 상담 수정
    ''' </summary>
    ''' <param name="intMemberCounselIdx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fnCallMemberCounselModify(ByVal strMemberCode As String,
                                         ByVal intMemberCounselIdx As Integer, ByVal blnAddTF As Boolean) As Boolean
        ' strMemberCode must not be Nothing, because Length is read outside the Try. An empty code
        ' shows a warning, and Exit Function returns the default False.
        If strMemberCode.Length = 0 Then
            MsgBox("원생을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Function
        End If
        Dim blnResult As Boolean = False
        Try
            Dim frmTarget As frmCounselAdd
            If blnAddTF = True Then
                frmTarget = New frmCounselAdd(strMemberCode, True)
            Else
                frmTarget = New frmCounselAdd(strMemberCode, intMemberCounselIdx)
            End If
            ' Only an OK result from the dialog counts as success; cancelling or closing it
            ' returns False.
            If frmTarget.ShowDialog = Windows.Forms.DialogResult.OK Then
                blnResult = True
            End If
        Catch ex As Exception
            fnErrorReport("FUNC_INTERFACE::fnCallMemberCounselModify", ex)
        End Try
        Return blnResult
    End Function
#End Region
    ''' <summary>
    ''' 원생 상태정보 리턴
    ''' </summary>
    ''' <param name="Status"></param>
    ''' <remarks></remarks>
    Public Sub fnListviewItemAddMemberStatus(ByVal Status As String, ByVal TargetList As ListViewItem.ListViewSubItemCollection)
        ' This overload uses a white background for the added subitem.
        fnListviewItemAddMemberStatus(Status, TargetList, Color.White)
    End Sub
    ''' <summary>
    ''' Appends exactly one subitem per call, including an empty one for unknown codes, so the
    ''' columns after it stay aligned. Single letters and Korean labels map to the same display
    ''' text: "A", "정상" and "재원" all show "재원" in green. Matching is case-sensitive.
    ''' </summary>
    Public Sub fnListviewItemAddMemberStatus(ByVal Status As String, ByVal TargetList As ListViewItem.ListViewSubItemCollection, ByVal colBackColor As Color)
        With TargetList
            Select Case Status
                Case "A", "정상", "재원"
                    With .Add("재원")
                        .ForeColor = Color.Green
                        .BackColor = colBackColor
                    End With
                Case "U", "미납"
                    With .Add("미납")
                        .ForeColor = Color.Red
                        .BackColor = colBackColor
                    End With
                Case "예약"
                    With .Add("예약")
                        .ForeColor = Color.Violet
                        .BackColor = colBackColor
                    End With
                Case "N", "미등록"
                    With .Add("미등록")
                        .ForeColor = Color.Gray
                        .BackColor = colBackColor
                    End With
                Case "R", "연기"
                    With .Add("연기")
                        .ForeColor = Color.Orange
                        .BackColor = colBackColor
                    End With
                Case "C", "졸업"
                    With .Add("졸업")
                        .ForeColor = Color.DarkViolet
                        .BackColor = colBackColor
                    End With
                Case "Q", "퇴원", "퇴교"
                    With .Add("퇴원")
                        .ForeColor = Color.DarkViolet
                        .BackColor = colBackColor
                    End With
                Case Else
                    .Add("")
            End Select
        End With
    End Sub
#End Region
#Region "원생상태값을 리턴"
    ''' <summary>
    ''' An empty code returns 0 without querying. Each row replaces the result, so with several rows
    ''' the last one wins. Row values are passed as Object into String parameters, so a DBNull in
    ''' any of those columns fails the conversion and lands in the Catch, giving 0.
    ''' </summary>
    Public Function fnGetMemberStatusIdx(ByVal MemberCode As String, ByVal FemaleCheckTF As Boolean) As Integer
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim DT As New DataTable
        Dim ResVal As Integer = 0
        Try
            If MemberCode.Length = 0 Then
                ResVal = 0
                Exit Try
            End If
            DT = fnGetExecProcSELECT("", New SqlClient.SqlParameter("@MemberCode", MemberCode))
            If DT.Rows.Count > 0 Then
                For Each DR As DataRow In DT.Rows
                    ResVal = fnGetMemberStatusIdx(DR("Status"), DR("Sex"), DR("Birth"), DR("Lunar"), DR("RegDate"), FemaleCheckTF)
                Next
            End If
        Catch ex As Exception
            ResVal = 0
            fnErrorReport("fnGetMemberStatusIdx", ex)
        End Try
        Return ResVal
    End Function

    ''' <summary>
    ''' 원생 상태값을 리턴
    ''' ex. 생일, 재원상태, 여자학관련정보를 취합하여 우선순위값을 리턴
    ''' </summary>
    ''' <param name="Status"></param>
    ''' <param name="Birth"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fnGetMemberStatusIdx(ByVal Status As String,
                                         ByVal Sex As String,
                                         ByVal Birth As String,
                                         ByVal Lunar As String,
                                         ByVal RegDate As String,
                                         ByVal FemaleCheckTF As Boolean) As Integer
        Dim ResVal As Integer = 0
        Dim TempLun As String = ""
        Dim TempYear As String = ""
        Dim TempMonth As String = ""
        Dim TempDay As String = ""
        Dim TempDate As String = ""
        Try
            ' DateDiff by day counts calendar-day boundaries, so any time earlier today gives 0
            ' and marks a same-day registration.
            If RegDate.Length > 0 AndAlso IsDate(RegDate) = True Then
                If DateDiff(DateInterval.Day, CDate(RegDate), Now) = 0 Then
                    ResVal = 5
                End If
            End If
            ' Statuses not listed here keep the value from the registration check, so an unlisted
            ' status registered today stays 5. "정상", by contrast, resets the value to 0 even for a
            ' same-day registration.
            Select Case Status
                Case "정상"
                    ResVal = 0
                Case "미납"
                    ResVal = 3
                Case "연기"
                    ResVal = 4
                Case "예약"
                    ResVal = 4
                Case "미등록"
                    ResVal = 1
                Case "퇴교"
                    ResVal = 2
            End Select
            ' Normalises the birth text by removing spaces and turning '.' and '-' into '/'. Forms
            ' like "yyyy.MM.dd", "yyyy-MM-dd" and "MM-dd" then all split on '/'. An empty or
            ' separator-only value skips the birthday test.
            TempDate = Birth.Trim.Replace(" ", "").Replace(".", "/").Replace("-", "/").Trim
            If TempDate.Replace("/", "").Length > 0 Then
                ' Three parts are read as year/month/day, using parts 1 and 2; two parts (further
                ' below) are read as month/day. Any other part count skips the birthday test.
                If TempDate.Split("/").Length = 3 Then
                    ' Only the exact text "양力" is not used here; only the exact text "양력" takes
                    ' the solar comparison. Any other Lunar value, including an empty one, is
                    ' compared against today's date converted by fnGetSol2Lun.
                    If Lunar = "양력" Then
                        TempMonth = TempDate.Split("/")(1)
                        TempDay = TempDate.Split("/")(2)
                        If IsNumeric(TempMonth) And IsNumeric(TempDay) Then
                            If CInt(TempMonth) = Now.Month And CInt(TempDay) = Now.Day Then
                                ResVal = 6
                            End If
                        End If
                    Else
                        ' fnGetSol2Lun's result is split on '-' and its parts 1 and 2 are used as
                        ' month and day, so a year-month-day dash form is assumed. An empty result
                        ' skips the test.
                        TempLun = NControlLibrary3.DF_DATE.fnGetSol2Lun(Now.ToString("yyyy-MM-dd"))
                        If TempLun.Length > 0 Then
                            TempMonth = TempDate.Split("/")(1)
                            TempDay = TempDate.Split("/")(2)
                            If IsNumeric(TempMonth) And IsNumeric(TempDay) Then
                                ' TempMonth and TempDay are reused to hold today's converted
                                ' parts, so this IsNumeric check guards them before both sides go
                                ' through CInt.
                                TempMonth = TempLun.Split("-")(1)
                                TempDay = TempLun.Split("-")(2)
                                If IsNumeric(TempMonth) And IsNumeric(TempDay) Then
                                    If (CInt(TempDate.Split("/")(1)) = CInt(TempLun.Split("-")(1))) And (CInt(TempDate.Split("/")(2)) = CInt(TempLun.Split("-")(2))) Then
                                        ResVal = 6
                                    End If
                                End If
                            End If
                        End If
                    End If
                Else
                    ' In a two-part value, month and day sit at positions 0 and 1.
                    If TempDate.Split("/").Length = 2 Then
                        If Lunar = "양력" Then
                            TempMonth = TempDate.Split("/")(0)
                            TempDay = TempDate.Split("/")(1)
                            If IsNumeric(TempMonth) And IsNumeric(TempDay) Then
                                If CInt(TempMonth) = Now.Month And CInt(TempDay) = Now.Day Then
                                    ResVal = 6
                                End If
                            End If
                        Else
                            TempLun = NControlLibrary3.DF_DATE.fnGetSol2Lun(Now.ToString("yyyy-MM-dd"))
                            If TempLun.Length > 0 Then
                                TempMonth = TempDate.Split("/")(0)
                                TempDay = TempDate.Split("/")(1)
                                If IsNumeric(TempMonth) And IsNumeric(TempDay) Then
                                    TempMonth = TempLun.Split("-")(1)
                                    TempDay = TempLun.Split("-")(2)
                                    If IsNumeric(TempMonth) And IsNumeric(TempDay) Then
                                        If CInt(TempDate.Split("/")(0)) = CInt(TempLun.Split("-")(1)) And CInt(TempDate.Split("/")(1)) = CInt(TempLun.Split("-")(2)) Then
                                            ResVal = 6
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' The offset is added after every other stage. For example, "미납" registered today for
            ' a female member with FemaleCheckTF goes 5, then 3, then 3 + 7 = 10.
            If FemaleCheckTF = True Then
                If Sex = "여자" Then
                    ResVal += 7
                End If
            End If
        Catch ex As Exception
            ' An exception is reported and whatever value had been reached so far is returned.
            fnErrorReport("fnGetMemberStatusIdx", ex)
        End Try
        Return ResVal
    End Function
#End Region
#Region "ex. 출석 기록 삭제"
    ''' <summary>
    ''' Same result mapping as the other update routines: positive returns True, 0 means no change
    ''' and negatives are reported. An exception leaves 0 and returns False.
    ''' </summary>
    Public Function fnAttendDelete(ByVal intMemberIdx As Integer,
                                   ByVal intMemberSubjectIdx As Integer,
                                   ByVal intAttendIdx As Integer) As Boolean
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim MemberIdx As Integer = 0
        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_ATTEND_DELETE"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                    .Add("@MemberSubjectIdx", SqlDbType.Int).Value = intMemberSubjectIdx
                    .Add("@AttendIdx", SqlDbType.Int).Value = intAttendIdx

                End With
            End With
            CONN.Open()
            intResultIdx = CMD.ExecuteScalar()
        Catch ex As Exception
            fnErrorReport("fnAttendDelete", ex)
        Finally
            CONN.Close()
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Is = 0
                ' 변화 없음.
            Case Else
                fnErrorReport("fnAttendDelete", CMD.CommandText, intResultIdx, "")

        End Select
        Return blnResult
    End Function
#End Region
#Region "원생 수납 정보 삭제"
    ''' <summary>
    ''' Deletes through fnGetExecProcScalar, passing "ucMemberInfoDetail" as the caller name. A
    ''' positive result returns True, 0 means nothing changed and negatives are reported; because
    ''' intResultIdx starts at 0, an exception also returns False.
    ''' </summary>
    Public Function fnDeleteMemberPay(ByVal intPayIdx As Integer) As Boolean
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim intMemberIdx As Integer = 0
        Try
            intResultIdx = fnGetExecProcScalar("ucMemberInfoDetail", "SP_Member_Pay_DELETE",
                                               New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                               New SqlClient.SqlParameter("@PayIdx", intPayIdx))
        Catch ex As Exception
            fnErrorReport("fnDeleteMemberPay", ex)
        Finally
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Is = 0
                ' 변화 없음.
            Case Else
                fnErrorReport("fnDeleteMemberPay", "SP_Member_Pay_DELETE", intResultIdx, "")

        End Select
        Return blnResult
    End Function
#End Region
#Region "기타일자의 수납 내역을 삭제한다.  fnDeleteMemberPayEtc"
    ''' <summary>
    ''' Same flow as fnDeleteMemberPay, but against SP_Member_Pay_Etc_DELETE.
    ''' </summary>
    Public Function fnDeleteMemberPayEtc(ByVal intPayIdx As Integer) As Boolean
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim intMemberIdx As Integer = 0
        Try
            intResultIdx = fnGetExecProcScalar("ucMemberInfoDetail", "SP_Member_Pay_Etc_DELETE",
                                               New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                               New SqlClient.SqlParameter("@PayIdx", intPayIdx))
        Catch ex As Exception
            fnErrorReport("fnDeleteMemberPayEtc", ex)
        Finally
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Is = 0
                ' 변화 없음.
            Case Else
                fnErrorReport("fnDeleteMemberPay", "SP_Member_Pay_DELETE", intResultIdx, "")

        End Select
        Return blnResult
    End Function
#End Region
#Region "날자를 직접 지정할 경우"
    Public Function fnMember_SubjectReg(ByVal intMemberIdx As Integer,
                                        ByVal intPrice As Integer,
                                        ByVal dtpRegDate As Date,
                                        ByVal dtEndDate As Date,
                                        ByVal strEtcMemo As String,
                                        ByVal strStatus As String,
                                        ByVal intClassRoomIdx As Integer,
                                        ByVal intTescherIdx As Integer,
                                        ByVal intSubjectIdx As Integer) As Boolean
        Dim CONN As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
        Dim CMD As SqlClient.SqlCommand = CONN.CreateCommand
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim MemberIdx As Integer = 0
        Try
            With CMD
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Subject_INSERT2"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Memberidx", SqlDbType.Int).Value = intMemberIdx
                    .Add("@MemberSubjectidx", SqlDbType.Int).Value = 0
                    .Add("@Price", SqlDbType.Int).Value = intPrice
                    .Add("@StartDate", SqlDbType.SmallDateTime).Value = dtpRegDate
                    .Add("@EndDate", SqlDbType.SmallDateTime).Value = dtEndDate
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = strEtcMemo
                    .Add("@SubjectStatus", SqlDbType.VarChar).Value = strStatus
                    ' A classroom or teacher index of 0 is sent as DBNull, so 0 means "none"
                    ' rather than a key.
                    .Add("@ClassRoomidx", SqlDbType.Int).Value = IIf(intClassRoomIdx = 0, DBNull.Value, intClassRoomIdx)
                    .Add("@Teacheridx", SqlDbType.Int).Value = IIf(intTescherIdx = 0, DBNull.Value, intTescherIdx)
                    .Add("@Subjectidx", SqlDbType.Int).Value = intSubjectIdx
                End With
            End With
            CONN.Open()
            intResultIdx = CMD.ExecuteScalar()
        Catch ex As Exception
            fnErrorReport("FUNC_MEMBER.fnMember_SubjectReg", ex)
        Finally
            CONN.Close()
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Is = -1
                ' 변화 없음.
            Case Else
                fnErrorReport("FUNC_MEMBER.fnMember_SubjectReg2", CMD.CommandText, intResultIdx, "")

        End Select
        Return blnResult
    End Function
#End Region
#Region "ex. 원생카드수정"
    ''' <summary>
    ''' ex. 원생의 카드 번호 삭제.
    ''' </summary>
    ''' <param name="intMemberIdx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fnMemberCardModifyDelete(ByVal intMemberIdx As Integer) As Boolean
        ' Empty card and PIN strings are passed to the update procedure to clear the member's
        ' card.
        Return fnMemberCardModify(intMemberIdx, "", "")
    End Function
    ''' <summary>
    ''' ex. 원생 카드 번호 수정/삭제
    ''' </summary>
    ''' <param name="intMemberIdx"></param>
    ''' <param name="strNewCardNumber"></param>
    ''' <param name="strNewCardPinNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fnMemberCardModify(ByVal intMemberIdx As Integer, ByVal strNewCardNumber As String, ByVal strNewCardPinNumber As String) As Boolean
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim intMemberIdxTemp As Integer = 0
        Try
            intResultIdx = fnGetExecProcScalar("FUNC_MEMBER", "SP_Member_UPDATE_FOR_RfCard",
                                               New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                                                             New SqlClient.SqlParameter("@MemberIdx", intMemberIdx),
                                                                             New SqlClient.SqlParameter("@RfCardNumber", strNewCardNumber),
                                                                             New SqlClient.SqlParameter("@RfCardNumberReal", strNewCardPinNumber)})
        Catch ex As Exception
            fnErrorReport("fnCardModifyMember", ex)
        Finally
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Else
                fnErrorReport("fnCardModifyMember2", "SP_Member_UPDATE_FOR_RfCard", intResultIdx, "")

        End Select
        Return blnResult
    End Function
#End Region
    Public Function fnMemberBarcodeModifyDelete(ByVal intMemberIdx As Integer) As Boolean
        ' An empty barcode string is passed to clear the member's barcode.
        Return fnMemberBarcodeModify(intMemberIdx, "")
    End Function
    ''' <summary>
    ''' Same flow as fnMemberCardModify with a single barcode parameter; every non-positive result
    ''' is reported.
    ''' </summary>
    Public Function fnMemberBarcodeModify(ByVal intMemberIdx As Integer, ByVal strNewBarcodeNumber As String) As Boolean
        Dim intResultIdx As Integer
        Dim blnResult As Boolean = False
        Dim intMemberIdxTemp As Integer = 0
        Try
            intResultIdx = fnGetExecProcScalar("FUNC_MEMBER", "SP_Member_UPDATE_FOR_Barcode",
                                               New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                                                             New SqlClient.SqlParameter("@MemberIdx", intMemberIdx),
                                                                             New SqlClient.SqlParameter("@BarcodeNumber", strNewBarcodeNumber)})
        Catch ex As Exception
            fnErrorReport("fnMemberBarcodeModify", ex)
        Finally
        End Try
        Select Case intResultIdx
            Case Is > 0
                blnResult = True
            Case Else
                fnErrorReport("fnMemberBarcodeModify2", "SP_Member_UPDATE_FOR_Barcode", intResultIdx, "")

        End Select
        Return blnResult
    End Function
End Module
