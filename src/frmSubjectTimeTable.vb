Imports NControlLibrary3

''' <summary>
''' 수업 시간표: 수업에 출입시간(요일별 입실/퇴실)을 지정한다. 목록의 수업 키로 열리고, 저장하면 OK로 닫힌다.
''' </summary>
Public Class frmSubjectTimeTable
    Inherits frm1ShowDialogParent

    Public Sub New(ByVal subjectKey As Object)
        InitializeComponent()

        intIdx = CInt(subjectKey)
        isInsert = False
    End Sub

    ''' <summary>수업 정보(이름, 지정된 출입시간) 불러오기</summary>
    Private Sub lfnUpdateInfo()
        Try
            Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Subject_SELECT_For_Cfg"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SubjectIdx", SqlDbType.Int).Value = intIdx
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        If dtDataTable.Rows.Count > 0 Then
            lblSubject.Text = dtDataTable.Rows(0).Item("Subject").ToString
            DF.fnSetComboIdx(cboAttend, dtDataTable.Rows(0).Item("AttendTimeIdx").ToString)
        Else
            FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
        End If
    End Sub

    ''' <summary>선택한 출입시간의 요일별 시간표 보여주기</summary>
    Private Sub lfnUpdateList_Week(ByVal intAttendTimeIdx As Integer)
        lvWeek.BeginUpdate()
        lvWeek.Items.Clear()
        For i As Integer = 1 To 7
            With lvWeek.Items.Add(DF.fnFormatDateWeekday(i, DF.FormatWeek.Hangul), 0)
                .UseItemStyleForSubItems = False
                .ForeColor = DF.fnFormatDateWeekdayColor(i)
                .SubItems.Add("-")
                .SubItems.Add("-")
            End With
        Next

        Try
            If intAttendTimeIdx > 0 Then
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_Company_AttendTime_SELECT_For_Cfg"
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@AttendTimeIdx", SqlDbType.Int).Value = intAttendTimeIdx
                End With
                da.SelectCommand = cmdSQL
                dtDataTable.Clear()
                da.Fill(dtDataTable)

                For Each drRow As DataRow In dtDataTable.Rows
                    ' 출석하는 요일만 입실/퇴실 시간을 표시한다
                    If drRow("AttendTF") = True AndAlso drRow("WeekNumber") >= 1 AndAlso drRow("WeekNumber") <= 7 Then
                        lvWeek.Items(drRow("WeekNumber") - 1).SubItems(1).Text = drRow("TimeEnter").ToString
                        lvWeek.Items(drRow("WeekNumber") - 1).SubItems(2).Text = drRow("TimeOut").ToString
                    End If
                Next
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvWeek.EndUpdate()
        End Try
    End Sub

    Private Function lfnSave() As Boolean
        Dim intResult As Integer = 0
        Try
            Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Subject_UPDATE_FOR_AttendTime"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SubjectIdx", SqlDbType.Int).Value = intIdx
                .Add("@AttendTimeIdx", SqlDbType.Int).Value = CInt(DF.fnComboData(cboAttend))
            End With

            strConn.Open()
            intResult = cmdSQL.ExecuteScalar
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intResult
            Case Is > 0
                Return True
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intResult, "")
        End Select
        Return False
    End Function

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' 첫 항목 "출입 시간"(값 0)은 시간표 없음
            fnSetComboWeekDayAttendTime(cboAttend, True)
            Call lfnUpdateInfo()

            isFormLoadComplete = True
            cboAttend_SelectedIndexChanged(Nothing, Nothing)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub cboAttend_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAttend.SelectedIndexChanged
        If isFormLoadComplete = False Then Return
        If cboAttend.SelectedIndex < 0 Then Return
        Call lfnUpdateList_Week(CInt(DF.fnComboData(cboAttend)))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboAttend.SelectedIndex < 0 Then Exit Sub
        btnOK.Enabled = False

        If lfnSave() Then
            fnShowMsg(MessageList.MsgModify)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, lblSubject.Text & "/" & cboAttend.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True
    End Sub

End Class
