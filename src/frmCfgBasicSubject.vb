' A modal dialog that creates or edits one subject record (name, price, active/ended flag) and
' shows the weekly attendance schedule for the entry picked in cboAttend. The constructor fixes
' which record is edited. Load fills the combo, reads the record when one exists, then draws the
' schedule labels. OK validates, saves through a stored procedure, logs the work and sets
' DialogResult. Every query reuses the same command, adapter, data table and connection, so each
' method clears parameters and the table before filling them.
Imports NControlLibrary3
Imports RaldeLin.mdCommonFunction.MessageList
Public Class frmCfgBasicSubject

    Inherits RaldeLin.frm1ShowDialogParent


    ''' <summary>
    ''' True only when the loaded record already had DoTF false; it stays False for a new record, so
    ''' the end-confirmation prompt appears only when an active or new subject is being switched to
    ''' ended.
    ''' </summary>
    Private blnEndTF As Boolean = False


#Region " Windows 폼 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' inIdx 0 means insert and a positive value edits that record: New(0) gives isInsert True,
    ''' while New(12) gives isInsert False and Load then fetches subject 12.
    ''' </summary>
    Public Sub New(ByVal inIdx As Integer)
        MyBase.New()

        'Windows Form 디자이너에 필요합니다.
        InitializeComponent()
        intIdx = inIdx
        isInsert = (inIdx = 0)

    End Sub

#End Region

    ''' <summary>
    ''' The first Try block only fetches and always closes the connection; the second fills the
    ''' controls. The table is cleared before the fill, so a fill that fails after the clear leaves
    ''' it empty and the no-result report fires.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        Dim Dtr As System.Data.DataRow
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
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Every returned row is applied in turn, so if several rows come back, the last
                ' one decides the field values.
                For Each Dtr In dtDataTable.Rows

                    txtName.Text = Dtr.Item("Subject").ToString

                    txtPrice.SetMoneyValue = Dtr.Item("Price")

                    rdoDoT.Checked = Dtr.Item("DoTF")
                    rdoDoF.Checked = Not rdoDoT.Checked

                    ' Records the stored state before the user edits the radio buttons;
                    ' lfnDataVelidate compares against it.
                    blnEndTF = Not rdoDoT.Checked

                    ' This can raise cboAttend_SelectedIndexChanged, but during Load it returns at
                    ' once because isFormLoadComplete is not yet set.
                    DF.fnSetComboIdx(cboAttend, Dtr.Item("AttendTimeIdx").ToString)

                Next

            Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Expects about one row per weekday and writes each row into the matching day label, showing
    ''' TimeEnter when AttendTF is true and a dash placeholder otherwise.
    ''' </summary>
    Private Sub lfnUpdateInfo_ByCombo(ByVal intAttendTimeIdx As Integer)

        Dim Dtr As System.Data.DataRow
        Dim strAttendLate As String = ""

        Try
            Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_AttendTime_SELECT_For_Cfg"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@AttendTimeIdx", SqlDbType.Int).Value = intAttendTimeIdx
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then

                For Each Dtr In dtDataTable.Rows

                    ' Only the first row decides the late-check text, because later rows find
                    ' strAttendLate already non-empty.
                    If strAttendLate.Length = 0 Then
                        If Dtr.Item("LateCheckTF") = True Then
                            strAttendLate = "지각사용"
                        Else
                            strAttendLate = "지각미사용"
                        End If
                    End If
                    ' The weekday number is turned into a short day name; a row matching no case
                    ' changes nothing, and a day with no row keeps its previous label text.
                    Select Case (DF.fnFormatDateWeekday(Dtr.Item("WeekNumber"), DF.FormatWeek.Simple))
                        Case "일"
                            lblAttendSun.Text = "일" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                        Case "월"
                            lblAttendMon.Text = "월" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                        Case "화"
                            lblAttendTue.Text = "화" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                        Case "수"
                            lblAttendWed.Text = "수" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                        Case "목"
                            lblAttendThu.Text = "목" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                        Case "금"
                            lblAttendFri.Text = "금" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                        Case "토"
                            lblAttendSat.Text = "토" & IIf((Dtr.Item("AttendTF") = True), _
                                                            Dtr.Item("TimeEnter"), " - : -")
                    End Select
                Next
                strAttendLate = strAttendLate.TrimEnd(",")
            End If
            ' Sits outside the If, so an empty result clears lblAttendLate to an empty string.
            lblAttendLate.Text = strAttendLate
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Function lfnSave() As Boolean
        Dim intResult As Integer = 0
        lfnSave = False
        Try
            Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Subject_INSERT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@Idx", SqlDbType.Int).Value = intIdx
                .Add("@Subject", SqlDbType.VarChar).Value = txtName.Text
                .Add("@DoTF", SqlDbType.Bit).Value = rdoDoT.Checked
                .Add("@Price", SqlDbType.Int).Value = txtPrice.MoneyValue
                .Add("@AttendTimeIdx", SqlDbType.Int).Value = 0

            End With

            strConn.Open()
            ' If the call or its conversion to Integer throws, intResult stays 0 and the method
            ' returns False.
            intResult = cmdSQL.ExecuteScalar

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intResult
            Case Is > 0
                intIdx = intResult
                Return True
            Case 0
                Return False
            Case Else
                ' After the report, control reaches the end of the function and returns the False
                ' set at the start.
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intResult, "")
        End Select
    End Function

    ''' <summary>
    ''' Checks name, then price, stopping at the first failure, then asks for confirmation when the
    ''' subject is being ended.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        lfnDataVelidate = True

        lfnDataVelidate = DF.fnValidTextBox(txtName, "수업명")
        If lfnDataVelidate = False Then Return lfnDataVelidate

        lfnDataVelidate = DF.fnValidTextBox(txtPrice, "수강료")
        If lfnDataVelidate = False Then Return lfnDataVelidate

        ' Fires only on a change to ended; the prompt warns that the students' ongoing classes end
        ' too, and declining refocuses rdoDoT and fails validation.
        If blnEndTF = False And rdoDoT.Checked = False Then
            If fnMessageBox(DF.MessageType.YesNo, "종료하면 학생이 수강중인 수업도 모두 종료됩니다." + ControlChars.CrLf + _
                                                   "(모든 과목이 종료된 학생은 졸업으로 변경됩니다)" + ControlChars.CrLf + "계속하시겠습니까?") = False Then
                rdoDoT.Focus()
                Return False
            End If
        End If

        Return lfnDataVelidate

    End Function

    ''' <summary>
    ''' The combo must be filled before lfnUpdateInfo so the stored index can be selected, and the
    ''' flag is set only afterwards so the single manual handler call draws the labels once.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            fnSetComboWeekDayAttendTime(cboAttend, False)

            If intIdx > 0 Then
                Call lfnUpdateInfo()
            End If

            isFormLoadComplete = True

            cboAttend_SelectedIndexChanged(Nothing, Nothing)


            txtName.Focus()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub


    Private Sub cboAttend_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAttend.SelectedIndexChanged
        ' Blocks schedule queries raised while Load is still filling or selecting the combo.
        If isFormLoadComplete = False Then Return
        If cboAttend.SelectedIndex < 0 Then Return
        Call lfnUpdateInfo_ByCombo(DF.fnComboData(Me.cboAttend))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled during validation and save to stop a double submit, and re-enabled on every
        ' exit path.
        btnOK.Enabled = False
        If lfnDataVelidate() = False Then btnOK.Enabled = True : Exit Sub

        If lfnSave() Then
            ' isInsert is never updated after a save, so the message and the log type both reflect
            ' how the dialog was opened.
            fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgModify))
            FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, _
                                                  FUNC_REPORT.WorkingLogDiv.Insert, _
                                                  FUNC_REPORT.WorkingLogDiv.Update), _
                                                  txtName.Text & "/" & txtPrice.Text)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True
    End Sub

End Class
