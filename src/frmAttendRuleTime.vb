' Shows each member's weekly attendance times as a list with one row per member-and-subject pair
' and a column for each weekday, filled from the rows of a stored procedure. lfnUpdateList runs
' the query into dtDataTable through cmdSQL, da and strConn. It then rebuilds the list, merging
' consecutive result rows that share MemberIdx and MemberSubjectIdx into one item. Load fills the
' filter combos, sets isFormLoadComplete and then does the first refresh. The keyword Enter,
' search, refresh and a confirmed edit dialog all call the same refresh, while print, Excel and
' SMS act on whatever the list currently holds.
Option Explicit On

Public Class frmAttendRuleTime
    Inherits frm1MdiChildeParent

#Region "리스트 업데이트 "
    '*********************************************************************************************************************************
    '   리스트 조회 함수
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        ' Refreshes fired before Load has filled the filter combos are ignored, because those
        ' combos feed the query parameters; Load sets the flag just before its own first call.
        If Not isFormLoadComplete Then
            Return
        End If


        '///////////////////////////////////////////////////////////////////////////////////////////
        Dim vlngSelectIndex As Integer = -1

        ' 대기 커서로 변경
        Me.Cursor = Cursors.WaitCursor
        ' These two hold the keys of the last item created; starting at -1 makes the first result
        ' row open a new item unless its keys are -1.
        Dim vlngStudentIdx As Integer = -1
        Dim vlngSubjectIdx As Integer = -1


        Try
            ' 대기 커서로 변경
            Me.Cursor = Cursors.WaitCursor

            ' cmdSQL is reused by every refresh, so its parameters are cleared before the current
            ' filter values and keyword are added again.
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_SELECT_FOR_WEEKATTENDTIME"
                .Parameters.Clear()

                .Parameters.Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Parameters.Add("@MemberStatus", SqlDbType.VarChar).Value = DF.fnComboData(Me.cboMemberStatusDiv)
                .Parameters.Add("@MemberGradeIdx", SqlDbType.Int).Value = DF.fnComboData(Me.cboMemberGrade)
                .Parameters.Add("@Keyword", SqlDbType.VarChar).Value = txtSearchKeyword.Text
                .Parameters.Add("@AttendClassTF", SqlDbType.Bit).Value = VARS_ATTEND_CHECK_CLASS_TF

            End With

            da.SelectCommand = cmdSQL
            ' Clearing before Fill keeps rows from the previous refresh from piling up; if opening
            ' or filling fails, the error is reported and the list below is built from an empty or
            ' partial table.
            dtDataTable.Clear()

            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' 커서 기본으로 변경
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the connection whether or not the fill succeeded.
            strConn.Close()
        End Try


        ' The list is rebuilt in a separate block, so it still runs after a failed query and ends
        ' up showing whatever rows dtDataTable holds.
        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows

                    ' Merging compares only against the previous item, so it depends on the
                    ' procedure returning a pair's rows next to each other; rows ordered member 5
                    ' subject 1, member 5 subject 2, member 5 subject 1 would give three items.
                    If dr("MemberIdx") = vlngStudentIdx AndAlso dr("MemberSubjectIdx") = vlngSubjectIdx Then

                        ' WeekNumber 1 to 7 maps to sub-item WeekNumber + 4: 1 (Sunday) goes to
                        ' column 5 and 7 (Saturday) to column 11. Any other value leaves the day
                        ' cells as they are. A row with WeekNumber 3, TimeEnter 09:00 and TimeOut
                        ' 18:00 makes column 7 read "09:00~18:00", black when AttendTF is true and
                        ' silver otherwise.
                        Dim mVal As String = dr("WeekNumber").ToString

                        '1일때는 일요일에 넣는다.
                        If mVal = "1" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(5).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(5).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)

                            '2 일때는 월요일.
                        ElseIf mVal = "2" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(6).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(6).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                            '3 일때는 화요일.
                        ElseIf mVal = "3" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(7).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(7).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                            '4 일때는 수요일.
                        ElseIf mVal = "4" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(8).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(8).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                            '5 일때는 목요일.
                        ElseIf mVal = "5" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(9).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(9).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                            '6 일때는 금요일.
                        ElseIf mVal = "6" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(10).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(10).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                            '7 일때는 토요일.
                        ElseIf mVal = "7" Then
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(11).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                            lvListItem.Items(lvListItem.Items.Count - 1).SubItems(11).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)

                        End If
                    Else
                        ' A new pair starts here; later rows with the same keys only fill day
                        ' cells of this item.
                        vlngStudentIdx = dr("MemberIdx")
                        vlngSubjectIdx = dr("MemberSubjectIdx")

                        ' Column 0 is SchoolID, sub-items 1 to 4 are name, nickname, subject and
                        ' late-check state, and 5 to 11 are the seven days. The days start as gray
                        ' "미입력" so days without a row keep that placeholder.
                        With lvListItem.Items.Add(CStr(dr("SchoolID")), 0) '리스트 추가
                            ' Without this, the item's own style would override the per-cell
                            ' ForeColor values set below, and the day and late-check colors would
                            ' not show.
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            ' Tag is built only from the row that opened the item; rows merged
                            ' into it afterwards do not change it.
                            .Tag = New CLAS_MEMBER(dr, dr("MemberIdx"))
                            .Group = lvListItem.Groups(dr("MemberIdx").ToString())
                            .SubItems.Add(dr("MemberName").ToString)
                            .SubItems.Add(dr("NickName").ToString)
                            .SubItems.Add(dr("Subject").ToString)
                            .SubItems.Add(IIf(dr("LateCheckTF") = True, "사용", "미사용")).ForeColor = IIf(dr("LateCheckTF") = True, Color.Blue, Color.Red)

                            .SubItems.Add("미입력").ForeColor = Color.Gray
                            .SubItems.Add("미입력").ForeColor = Color.Gray
                            .SubItems.Add("미입력").ForeColor = Color.Gray
                            .SubItems.Add("미입력").ForeColor = Color.Gray
                            .SubItems.Add("미입력").ForeColor = Color.Gray
                            .SubItems.Add("미입력").ForeColor = Color.Gray
                            .SubItems.Add("미입력").ForeColor = Color.Gray

                            ' The row that opens an item also carries one day's times, so it goes
                            ' through the same column mapping as merged rows.
                            Dim mVal As String = dr("WeekNumber").ToString

                            '1일때는 일요일에 넣는다.
                            If mVal = "1" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(5).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(5).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)

                                '2 일때는 월요일.
                            ElseIf mVal = "2" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(6).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(6).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                                '3 일때는 화요일.
                            ElseIf mVal = "3" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(7).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(7).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                                '4 일때는 수요일.
                            ElseIf mVal = "4" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(8).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(8).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                                '5 일때는 목요일.
                            ElseIf mVal = "5" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(9).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(9).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                                '6 일때는 금요일.
                            ElseIf mVal = "6" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(10).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(10).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)


                                '7 일때는 토요일.
                            ElseIf mVal = "7" Then
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(11).Text = dr("TimeEnter") & "~" & dr("TimeOut")
                                lvListItem.Items(lvListItem.Items.Count - 1).SubItems(11).ForeColor = IIf(dr("AttendTF") = True, Color.Black, Color.Silver)

                            End If


                            ' With several subjects per member, each matching item overwrites the
                            ' index, so the last item of the remembered member ends up selected.
                            If dr("MemberIdx").ToString = lvListItem.vcCurrentListItemKey Then
                                vlngSelectIndex = .Index
                            End If
                        End With

                    End If

                Next

            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate sits in Finally so the list repaints even after an error, and the
            ' selection is applied afterwards; -1 is passed when no item matched.
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = vlngSelectIndex
            ' 커서 기본으로 변경
            Me.Cursor = Cursors.Default
        End Try
        '///////////////////////////////////////////////////////////////////////////////////////////


    End Sub
#End Region

    ''***********************************************************************************************
    ''   폼 로드
    '-----------------------------------------------------------------------------------------------
    Private Sub frmLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' 콤보
        mdCommonFunction.fnSetComboMemberStatusDiv(Me.cboMemberStatusDiv, True)
        ' Both combos are filled before isFormLoadComplete is set, so the guard in lfnUpdateList
        ' cannot let a query run with empty filters.
        mdCommonFunction.fnSetComboMemberGrade(Me.cboMemberGrade, True)


        ' 초기화 완료
        isFormLoadComplete = True

        ' lfnUpdateList reports its own errors, so this handler only catches what escapes those
        ' blocks.
        Try
            ' 리스트 업데이트
            lfnUpdateList(lvList)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        End Try
    End Sub

    Private Sub txtSearchKeyword_KeyEnter() Handles txtSearchKeyword.KeyEnter
        ' 리스트 업데이트
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click, btnRefresh.Click
        ' 리스트 업데이트
        lfnUpdateList(lvList)
    End Sub

    ''' <summary>
    ''' Double-clicking the list does the same as the modify button. The selection check runs first,
    ''' the dialog is given the whole list, and the list is reloaded only when the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub btmMemberModify_Click(sender As Object, e As EventArgs) Handles btmMemberModify.Click, lvList.DoubleClick
        ' //////////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   리스트 수정, 체크
        If Not lvList.vcValidListSelect(DF.ValidListItem.Modify, "학생") Then
            Exit Sub
        End If

        Dim clsMemberAttendTime As New frmMemberAttendTime(lvList)

        If clsMemberAttendTime.ShowDialog() = DialogResult.OK Then
            ' 리스트 업데이트
            lfnUpdateList(lvList)
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is released here
        ' explicitly.
        clsMemberAttendTime.Dispose()

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click


        Try
            Dim clsPrint As DF_LIST_PRINT
            ' The print job takes its contents from lvList as currently displayed, not from a new
            ' query.
            clsPrint = New DF_LIST_PRINT(Me.Text, "", Now(), True, "샘플학원관리", lvList, 20)
            clsPrint.sbPrintDocument()

            ' The work log entry is written only when printing returned without throwing.
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub


    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        ' This call has no error handling of its own, and the log entry below is written once it
        ' returns.
        DF.fnExcelOutput(lvList, Me.Text)

        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")

    End Sub

    Private Sub btnSms_Click(sender As Object, e As EventArgs) Handles btnSms.Click
        ' SMS sending is handed the form and the list, so it works with the members currently
        ' listed.
        mdCommonFunction.fnSendSMSList_ForMember(Me, lvList)
    End Sub
End Class
