' Loads a member's attendance, counselling and message histories from stored procedures and shows
' them in Vista list views on the member detail control. Every method works in two phases. First a
' query phase points the shared cmdSQL at a procedure, resets its parameters and fills the shared
' dtDataTable through the shared adapter da. Then a rendering phase rebuilds the list between
' BeginUpdate and EndUpdate from whatever dtDataTable now holds. Because cmdSQL, da and
' dtDataTable are shared, these calls must not overlap, and each one replaces the table rows left
' by the one before. Errors in either phase go to FUNC_REPORT.fnErrorReport with the control's
' text and are not rethrown.
Imports NControlLibrary3
Imports NControlLibrary3.DF
Imports System.Data.SqlClient

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills the attendance list for the period chosen in dtpAttend and mirrors each record onto
    ''' ucCalendarAttend. The calendar is moved to the range start before the member check, so it
    ''' follows the picker even when no member is selected.
    ''' </summary>
    Private Sub fnUpdateList_Attend(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        ' Returns at once until isFormLoadComplete is set, so calls made before loading finishes
        ' neither query nor touch the list or calendar.
        If isFormLoadComplete = False Then Exit Sub

        '달력 날짜 설정
        ucCalendarAttend.fnSetDate = dtpAttend.fnGetStartDate
        ' A member index of 0 is treated as no member: the list and the calendar entries are both
        ' emptied and no query is sent.
        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            ucCalendarAttend.fnItemClear()
            Exit Sub
        End If
        Dim iImageIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        ' Query phase. The parameters are cleared first because the other loaders reuse cmdSQL
        ' with different procedures and parameter sets.
        Try
            Me.Cursor = Cursors.WaitCursor

            '출결 목록
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_Member_Attend_SELECT"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    ' The integer index goes through a Char-typed parameter, so the provider sends
                    ' its text form.
                    .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                    .Add("@StartDate", SqlDbType.DateTime).Value = dtpAttend.fnGetStartDate
                    .Add("@EndDate", SqlDbType.DateTime).Value = dtpAttend.fnGetEndDate
                End With

            End With
            da.SelectCommand = cmdSQL
            ' Clearing matters because Fill adds to an existing table. Without it, rows from the
            ' previous query, possibly with other columns, would be rendered too. If anything
            ' above throws, the rendering phase still runs on whatever the table holds.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Rendering phase. It runs even when the query failed and then shows an empty or stale
        ' table.
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            lvAttend.Items.Clear()

            Dim intImageIndex As Integer = 0
            Dim intStatus As Integer = 0
            ' Day of month of the previous row. It starts at 0, so the first row always counts as
            ' a new day. It drives both the background banding and whether the memo is shown.
            Dim intDayReturns As Short = 0

            Dim colorStatus As Color = Color.Black
            Dim blnAlter As Boolean = False

            Dim colorBack As Color = Color.WhiteSmoke
            Dim strMemo As String = ""

            ' Per-status tallies raised in the first Select Case below. Any status text other than
            ' the four named ones counts as a skip.
            Dim intAttendCount_Attend As Integer = 0
            Dim intAttendCount_Late As Integer = 0
            Dim intAttendCount_Leave As Integer = 0
            Dim intAttendCount_Early As Integer = 0
            Dim intAttendCount_Skip As Integer = 0

            If dtDataTable.Rows.Count > 0 Then

                For Each dataRow As DataRow In dtDataTable.Rows
                    ' The calendar entry is shifted back four hours, so a record at 02:30 on the
                    ' 5th is placed at 22:30 on the 4th. The list rows below use the unshifted
                    ' RegDate.
                    ucCalendarAttend.fnItemAdd(CDate(dataRow("RegDate")).AddHours(-4), dataRow("AttendIdx"), dataRow("StatusText"), dataRow("StatusText") & "  " & dataRow("EtcMemo"), 0)

                    '이미지 전환 설정
                    Select Case dataRow("StatusText").ToString
                        '출석, 출입
                        Case "출석", "출입"
                            intImageIndex = 0
                            intStatus = 0
                            intAttendCount_Attend += 1
                            '지각
                        Case "지각"
                            intImageIndex = 1
                            intStatus = 0
                            intAttendCount_Late += 1
                            '귀가
                        Case "귀가"
                            intImageIndex = 2
                            intStatus = 0
                            intAttendCount_Leave += 1
                            '조퇴
                        Case "조퇴"
                            intImageIndex = 3
                            intStatus = 0
                            intAttendCount_Early += 1
                            '결석
                        Case Else
                            ' Any unmatched status text, including an empty one, gets image 4 and
                            ' status 1.
                            intImageIndex = 4
                            intStatus = 1
                            intAttendCount_Skip += 1
                    End Select
                    With lvAttendList.Items.Add(CDate(dataRow("RegDate")).ToShortDateString, intImageIndex)
                        ' Turned off so each subitem's own ForeColor and BackColor are drawn
                        ' instead of the item's style.
                        .UseItemStyleForSubItems = False

                        ' The tag pairs the row's MemberSubjectIdx with its AttendIdx.
                        .Tag = New CodeItems(dataRow("MemberSubjectIdx"), dataRow("AttendIdx"))

                        ' The background flips only when the day differs from the previous row's,
                        ' which bands rows by day. Rows on the 3rd, 3rd and 4th get WhiteSmoke,
                        ' WhiteSmoke and White.
                        If CDate(dataRow("RegDate")).Day <> intDayReturns Then
                            If blnAlter = False Then
                                blnAlter = True
                                colorBack = Color.WhiteSmoke
                            Else
                                blnAlter = False
                                colorBack = Color.White
                            End If
                        End If
                        .BackColor = colorBack
                        ' The weekday column takes its fore color from the date helper, and its
                        ' background follows the day band.
                        With .SubItems.Add(DF.fnFormatDateWeekday(dataRow("RegDate"), DF.FormatWeek.Hangul).ToString)
                            .ForeColor = DF.fnFormatDateWeekdayColor(dataRow("RegDate"))
                            .BackColor = colorBack
                        End With

                        .Subitems.Add(CDate(dataRow("RegDate")).ToLongTimeString).BackColor = colorBack

                        '사유 항목
                        Select Case dataRow("StatusText").ToString
                            '출석, 출입
                            Case "출석", "출입"
                                colorStatus = Color.Green
                                '지각
                            Case "지각"
                                colorStatus = Color.Orange
                                '귀가
                            Case "귀가"
                                colorStatus = Color.Blue
                                '조퇴
                            Case "조퇴"
                                colorStatus = Color.Orange
                                '결석
                            Case Else
                                colorStatus = Color.Red
                        End Select
                        ' Uses the color picked just above: green for 출석/출입, orange for both 지각
                        ' and 조퇴, blue for 귀가, red for anything else.
                        .SubItems.Add(dataRow("StatusText").ToString, colorStatus, colorBack, DEFAULT_FONT)

                        '인식방법
                        If dataRow("WayText").ToString.Length = 0 Then
                            ' An empty WayText, including a DBNull that ToString turns into empty
                            ' text, is shown as 자동 in blue.
                            .SubItems.Add("자동", Color.Blue, colorBack, DEFAULT_FONT)
                        Else
                            .SubItems.Add(dataRow("WayText")).BackColor = colorBack
                        End If

                        If CDate(dataRow("RegDate")).Day <> intDayReturns Then
                            ' The memo appears only on the first row of each day band. Carriage
                            ' returns become spaces and line feeds are dropped, so a CRLF turns
                            ' into a single space.
                            strMemo = dataRow("EtcMemo").ToString.Replace(vbCr, " ").Replace(vbLf, "")
                        Else
                            strMemo = ""
                        End If

                        .SubItems.Add(strMemo).BackColor = colorBack
                        .SubItems.Add(dataRow("Subject").ToString).BackColor = colorBack

                        ' Must come after both the band check and the memo check, since each
                        ' compares against the previous row's day.
                        intDayReturns = CDate(dataRow("RegDate")).Day
                    End With

                Next dataRow
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' In Finally so the list is repainted even if building a row throws.
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Lists every attendance event for the single day selected on ucCalendarAttend. Unlike the
    ''' period list, it does not touch the calendar, and it takes its images from AttendDiv and its
    ''' colors from the data row.
    ''' </summary>
    Private Sub fnUpdateList_Attend_OneDay(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        If isFormLoadComplete = False Then Exit Sub

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If
        Dim iImageIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            '출결 목록
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_Member_Attend_SELECT"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                    ' Both bounds are passed as formatted text and converted by the DateTime
                    ' parameters. Together they cover the selected day from its start through
                    ' 23:59:59.
                    .Add("@StartDate", SqlDbType.DateTime).Value = DF.fnFormatDate(Me.ucCalendarAttend.fnSetDate, DF.DateFormat.Normal)
                    .Add("@EndDate", SqlDbType.DateTime).Value = Me.ucCalendarAttend.fnSetDate.ToString("yyyy-MM-dd 23:59:59")
                End With

            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            Dim intImageIndex As Integer = 0

            If dtDataTable.Rows.Count > 0 Then
                For Each dataRow As DataRow In dtDataTable.Rows

                    '이미지 전환 설정
                    Select Case dataRow("AttendDiv").ToString
                        '입실
                        Case "A"
                            intImageIndex = 0
                            '퇴실
                        Case "B"
                            intImageIndex = 1
                            '이석
                        Case "C"
                            intImageIndex = 2
                            '복귀
                        Case "D"
                            intImageIndex = 3
                            '중출
                        Case "E"
                            intImageIndex = 4
                    End Select
                    ' intImageIndex is not reset per row, so an AttendDiv outside A to E reuses
                    ' the previous row's image, or 0 on the first row. The 0 passed to Add is
                    ' replaced right away by ImageIndex.
                    With lvListItem.Items.Add(DF.fnFormatDate(dataRow("RegDate"), DF.DateFormat.Full), 0)
                        .UseItemStyleForSubItems = False
                        .ImageIndex = intImageIndex
                        .Tag = New CodeItems(dataRow("MemberSubjectIdx"), dataRow("AttendIdx"))
                        ' DivColor and WayColor are read as packed ARGB integers through
                        ' Color.FromArgb.
                        .SubItems.Add(dataRow("StatusText").ToString).ForeColor = Color.FromArgb(dataRow("DivColor"))
                        .SubItems.Add(dataRow("WayText").ToString).ForeColor = Color.FromArgb(dataRow("WayColor"))
                    End With
                Next dataRow
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lists all counselling records for the member with no date filter. Each row shows status,
    ''' formatted registration date and title.
    ''' </summary>
    Private Sub fnUpdateList_Counsel(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        If isFormLoadComplete = False Then Exit Sub

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If
        Dim iImageIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            '상담 목록
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Counsel_SELECT"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                End With

            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then

                For Each dataRow As DataRow In dtDataTable.Rows
                    With lvListItem.Items.Add(dataRow("StatusText"), 0)
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        ' The row carries only CounselIdx in its Tag, unlike the attendance rows,
                        ' which carry a CodeItems pair.
                        .Tag = dataRow("CounselIdx")
                        .SubItems.Add(DF.fnFormatDate(dataRow("RegDate")))
                        .SubItems.Add(dataRow("CounselTitle"))
                    End With
                Next dataRow
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Gathers the member's message history from several log sources. It runs SP_SMS_SELECT_FOR_ALL
    ''' once per source code into one table, then classifies each row by its SmsTable name.
    ''' </summary>
    Private Sub fnUpdateList_Sms(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        If isFormLoadComplete = False Then Exit Sub

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If
        Dim iImageIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            '문자 목록
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_SMS_SELECT_FOR_ALL"

                With .Parameters
                    .Clear()
                    .Add("@AdminCode", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberCode", SqlDbType.Char).Value = intMemberIdx
                    .Add("@TargetDate", SqlDbType.DateTime).Value = dtpSms.fnGetStartDate

                    .Add("@OneDayTF", SqlDbType.Bit).Value = False
                    .Add("@SelectDiv", SqlDbType.VarChar).Value = "A"
                End With

            End With
            da.SelectCommand = cmdSQL
            ' Cleared only once. The following fills add to the table, so it ends up holding the
            ' rows of sources A, B, C, D, E and G together.
            dtDataTable.Clear()

            '문자발송로그
            da.Fill(dtDataTable)
            '문자전송로그
            cmdSQL.Parameters("@SelectDiv").Value = "B"
            ' Only @SelectDiv changes between fills; the command and its other parameters stay as
            ' set above. If one fill throws, the later sources are skipped and the list shows only
            ' the rows read so far.
            da.Fill(dtDataTable)
            '엠엠에스로그
            cmdSQL.Parameters("@SelectDiv").Value = "C"
            da.Fill(dtDataTable)
            '엠엠에스전송로그
            cmdSQL.Parameters("@SelectDiv").Value = "D"
            da.Fill(dtDataTable)
            '발송요청데이터
            cmdSQL.Parameters("@SelectDiv").Value = "E"
            da.Fill(dtDataTable)
            'SDK문자로그
            cmdSQL.Parameters("@SelectDiv").Value = "G"
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then

                ' Declared outside the loop, but every branch of the chain below assigns it, so
                ' each row gets its own code.
                Dim strSelectDiv As String = ""

                For Each dataRow As DataRow In dtDataTable.Rows
                    With lvListItem.Items.Add(DF.fnFormatDate(dataRow("TR_SENDDATE"), DF.DateFormat.Full), 0)
                        .UseItemStyleForSubItems = False

                        ' The source code comes from the SmsTable text by case-insensitive
                        ' substring match, tested in this order, so the first name that matches
                        ' wins. A row matching no name falls back to G when MsgDiv is SMS and H
                        ' otherwise. F can be derived here even though no F query is run above.
                        If InStr(dataRow("SmsTable").ToString.ToUpper, "SC_LOG") > 0 Then
                            strSelectDiv = "A"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "SC_TRAN") > 0 Then
                            strSelectDiv = "B"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "MMS_LOG") > 0 Then
                            strSelectDiv = "C"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "MMS_MSG") > 0 Then
                            strSelectDiv = "D"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "MSG_QUEUE") > 0 Then
                            strSelectDiv = "E"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "MSG_RESULT") > 0 Then
                            strSelectDiv = "F"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "SDK_SMS") > 0 Then
                            strSelectDiv = "G"
                        ElseIf InStr(dataRow("SmsTable").ToString.ToUpper, "SDK_MMS") > 0 Then
                            strSelectDiv = "H"
                        Else
                            If dataRow("MsgDiv") = "SMS" Then
                                strSelectDiv = "G"
                            Else
                                strSelectDiv = "H"
                            End If
                        End If

                        ' The tag keeps TR_NUM together with the derived source code and MsgDiv.
                        .Tag = New CodeItems(dataRow("TR_NUM"), strSelectDiv, dataRow("MsgDiv"))
                        ' Default icon test: image 0 for any of the three listed codes, 1
                        ' otherwise. A and B rows are retested below against 06 only, and C and D
                        ' rows against 1000 only, so this test stands only for E, F, G and H.
                        If dataRow("TR_RSLTSTAT").ToString = "06" Or dataRow("TR_RSLTSTAT").ToString = "1000" Or dataRow("TR_RSLTSTAT").ToString = "100 " Then
                            .ImageIndex = 0
                        Else
                            .ImageIndex = 1
                        End If
                        Select Case strSelectDiv
                            Case "A", "B"
                                .Subitems.Add("SMS")
                                If dataRow("TR_RSLTSTAT").ToString = "06" Then
                                    .ImageIndex = 0
                                Else
                                    .ImageIndex = 1
                                End If
                            Case "C", "D"
                                ' C and D rows with a first file path show as MMS, the rest as
                                ' LMS. E and F rows follow the same rule unless MsgDiv is SMS.
                                If dataRow("FILE_PATH1").ToString.Length > 0 Then
                                    .Subitems.Add("MMS")
                                Else
                                    .Subitems.Add("LMS")
                                End If
                                If dataRow("TR_RSLTSTAT").ToString = "1000" Then
                                    .ImageIndex = 0
                                Else
                                    .ImageIndex = 1
                                End If
                            Case "E", "F"
                                If dataRow("MsgDiv") = "SMS" Then
                                    .Subitems.Add("SMS")
                                Else
                                    If dataRow("FILE_PATH1").ToString.Length > 0 Then
                                        .Subitems.Add("MMS")
                                    Else
                                        .Subitems.Add("LMS")
                                    End If
                                End If
                            Case "G"
                                .Subitems.Add("SMS")
                            Case "H"
                                .Subitems.Add("MMS")
                            Case Else
                                .Subitems.Add("알수없음")
                        End Select

                        ' The result text is colored from ColorNumber, read as a packed ARGB
                        ' integer.
                        .Subitems.Add(dataRow("result_name").ToString).ForeColor = Color.FromArgb(dataRow("ColorNumber"))
                        ' Phone, message and callback columns go through the DF formatting
                        ' helpers.
                        .Subitems.Add(DF.fnFormatPhoneNumber(dataRow("TR_PHONE")))
                        .Subitems.Add(DF.fnFormatEnterReplace(dataRow("TR_MSG")))
                        .Subitems.Add(DF.fnFormatPhoneNumber(dataRow("TR_CALLBACK")))
                    End With
                Next dataRow
                ' Runs once, after every source's rows are added and only when there were rows. It
                ' is given column 0, which holds the formatted TR_SENDDATE.
                lvListItem.vcSortByColumnIndex(0)
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' In Finally so the list is repainted and the cursor restored even if building a row
            ' throws.
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub


End Class
