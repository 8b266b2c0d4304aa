' Edits one company's attendance-time setting: a title, late and early check flags, and for each
' weekday an on/off flag with start and end times. The constructor takes a record index, where
' zero means a new record. On load, a nonzero index fills the controls through lfnUpdateInfo. The
' OK button runs lfnDataVelidate and then lfnSave, which sends every field to an insert stored
' procedure and keeps the index it returns. The shared cmdSQL command serves both reading and
' saving, so each use first clears its parameters and then adds its own.
Imports NControlLibrary3

Public Class frmCfgBasicAttendTime
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' Reads the setting for VAR_COMPANY_KEY and intIdx into dtDataTable and copies it into the
    ''' controls. Each row's WeekNumber is turned into a weekday name, which picks one day's
    ''' controls. The title and the two check flags are rewritten by every row, so the last row's
    ''' values are the ones shown. A failed fill is reported, but the second block still runs, so an
    ''' empty table is then also reported as a no-result case.
    ''' </summary>
    Private Sub lfnUpdateInfo()

        Dim eRow As DataRow
        Try
            Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_AttendTime_SELECT_For_Cfg"

                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@AttendTimeIdx", SqlDbType.Int).Value = intIdx
                End With

                da.SelectCommand = cmdSQL
                ' Cleared before Fill so rows from an earlier load are not appended to this one.
                dtDataTable.Clear()

                da.Fill(dtDataTable)
            End With

        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Cursor = Cursors.Default
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then

                For Each eRow In dtDataTable.Rows
                    txtName.Text = eRow.Item("AttendTimeTitle").ToString
                    chkLate.Checked = eRow.Item("LateCheckTF")
                    chkEarlyTF.Checked = eRow.Item("EarlyCheckTF")
                    ' A WeekNumber that maps to none of the seven names matches no Case and leaves
                    ' every day's controls unchanged.
                    Select Case DF.fnFormatDateWeekday(eRow.Item("WeekNumber"), DF.FormatWeek.Kor1)

                        Case "일"
                            chkSun.Checked = eRow.Item("AttendTF")
                            ' The stored time is prefixed with a fixed date so the string converts
                            ' implicitly to a Date for the picker, and only its time part matters.
                            ' For example, a value of 09:00 becomes "1900-01-01 09:00".
                            dtpSunS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpSunE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                        Case "월"
                            chkMon.Checked = eRow.Item("AttendTF")
                            dtpMonS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpMonE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                        Case "화"
                            chkTue.Checked = eRow.Item("AttendTF")
                            dtpTueS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpTueE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                        Case "수"
                            chkWed.Checked = eRow.Item("AttendTF")
                            dtpWedS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpWedE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                        Case "목"
                            chkThu.Checked = eRow.Item("AttendTF")
                            dtpThuS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpThuE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                        Case "금"
                            chkFri.Checked = eRow.Item("AttendTF")
                            dtpFriS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpFriE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                        Case "토"
                            chkSat.Checked = eRow.Item("AttendTF")
                            dtpSatS.Value = "1900-01-01 " & eRow.Item("TimeEnter")
                            dtpSatE.Value = "1900-01-01 " & eRow.Item("TimeOut")

                    End Select
                Next
            Else
                ' Reports the procedure name and index with a no-result message, then leaves
                ' without changing any control.
                Call FUNC_REPORT.fnErrorReport(Me.Text, _
                                                    cmdSQL.CommandText, _
                                                    intIdx, _
                                                    "결과 없음")
                Exit Sub
            End If
        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Function lfnSave() As Boolean
        Dim intTemp As Integer = 0
        Dim isOK As Boolean = False
        Try
            Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_AttendTime_INSERT"

                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intIdx
                    .Add("@AttendTimeTitle", SqlDbType.VarChar).Value = txtName.Text
                    .Add("@LateCheckTF", SqlDbType.Bit).Value = chkLate.Checked
                    .Add("@EarlyCheckTF", SqlDbType.Bit).Value = chkEarlyTF.Checked
                    .Add("@SunTF", SqlDbType.Bit).Value = chkSun.Checked
                    ' Times are sent for every day whether or not its flag is checked.
                    .Add("@DateSunS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpSunS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateSunE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpSunE.Value, DF.DateFormat.shortTime2)
                    .Add("@MonTF", SqlDbType.Bit).Value = chkMon.Checked
                    .Add("@DateMonS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpMonS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateMonE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpMonE.Value, DF.DateFormat.shortTime2)
                    .Add("@TueTF", SqlDbType.Bit).Value = chkTue.Checked
                    .Add("@DateTueS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpTueS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateTueE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpTueE.Value, DF.DateFormat.shortTime2)
                    .Add("@WedTF", SqlDbType.Bit).Value = chkWed.Checked
                    .Add("@DateWedS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpWedS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateWedE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpWedE.Value, DF.DateFormat.shortTime2)
                    .Add("@ThuTF", SqlDbType.Bit).Value = chkThu.Checked
                    .Add("@DateThuS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpThuS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateThuE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpThuE.Value, DF.DateFormat.shortTime2)
                    .Add("@FriTF", SqlDbType.Bit).Value = chkFri.Checked
                    .Add("@DateFriS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpFriS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateFriE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpFriE.Value, DF.DateFormat.shortTime2)
                    .Add("@SatTF", SqlDbType.Bit).Value = chkSat.Checked
                    .Add("@DateSatS", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpSatS.Value, DF.DateFormat.shortTime2)
                    .Add("@DateSatE", SqlDbType.VarChar).Value = DF.fnFormatDate(dtpSatE.Value, DF.DateFormat.shortTime2)


                End With
                ' ExecuteScalar needs an open connection, so it is opened here, and the Finally
                ' block closes it on both success and failure.
                strConn.Open()

                intTemp = CInt(.ExecuteScalar())
            End With

        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intTemp
            Case Is > 0
                intIdx = intTemp
                isOK = True
            Case 0

            Case Else
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intTemp, "")
        End Select

        Return isOK
    End Function
    ''' <summary>
    ''' Only the title box is checked. fnValidTextBox receives the field label shown to the user,
    ''' and any failure ends the check with False.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim isOK As Boolean = True

        isOK = DF.fnValidTextBox(txtName, "출입시간명")
        If isOK = False Then
            Return False
        End If


        Return isOK
    End Function

#Region "생성자"
    ''' <summary>
    ''' Zero puts the form in insert mode, and any other value puts it in edit mode. isInsert is set
    ''' only here and later chooses the success message and the work-log type.
    ''' </summary>
    Public Sub New(ByVal inIdx As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        intIdx = inIdx
        If inIdx = 0 Then
            isInsert = True
        Else
            isInsert = False
        End If

    End Sub

#End Region

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            isFormLoadComplete = True

            ' Only a positive index is loaded, so a new record starts from the designer's control
            ' values.
            If intIdx > 0 Then
                Call lfnUpdateInfo()
            End If
            txtName.Focus()
        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        End Try

    End Sub

#Region "요일 사용"
    Private Sub chkSun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSun.CheckedChanged
        ' Each day's panel follows its checkbox. The event also fires when lfnUpdateInfo changes
        ' Checked, but only on an actual change, so setting the same value leaves the panel's
        ' enabled state as it was.
        pnSun.Enabled = CType(sender, CheckBox).Checked
    End Sub
    Private Sub chkMon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMon.CheckedChanged
        pnMon.Enabled = CType(sender, CheckBox).Checked
    End Sub
    Private Sub chkTue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTue.CheckedChanged
        pnTue.Enabled = CType(sender, CheckBox).Checked
    End Sub
    Private Sub chkWed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWed.CheckedChanged
        pnWed.Enabled = CType(sender, CheckBox).Checked
    End Sub
    Private Sub chkThu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkThu.CheckedChanged
        pnThu.Enabled = CType(sender, CheckBox).Checked
    End Sub
    Private Sub chkFri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFri.CheckedChanged
        pnFri.Enabled = CType(sender, CheckBox).Checked
    End Sub
    Private Sub chkSat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSat.CheckedChanged
        pnSat.Enabled = CType(sender, CheckBox).Checked
    End Sub
#End Region

#Region "전체 수정"
    Private Sub dtpAllS_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpAllS.ValueChanged
        ' Copies the all-days start time into every day, including days that are switched off, and
        ' overwrites any individual start time the user had set.
        dtpSunS.Value = dtpAllS.Value
        dtpMonS.Value = dtpAllS.Value
        dtpTueS.Value = dtpAllS.Value
        dtpWedS.Value = dtpAllS.Value
        dtpThuS.Value = dtpAllS.Value
        dtpFriS.Value = dtpAllS.Value
        dtpSatS.Value = dtpAllS.Value
    End Sub

    Private Sub dtpAllE_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpAllE.ValueChanged
        ' Copies the all-days end time into every day in the same way as the start times.
        dtpSunE.Value = dtpAllE.Value
        dtpMonE.Value = dtpAllE.Value
        dtpTueE.Value = dtpAllE.Value
        dtpWedE.Value = dtpAllE.Value
        dtpThuE.Value = dtpAllE.Value
        dtpFriE.Value = dtpAllE.Value
        dtpSatE.Value = dtpAllE.Value
    End Sub

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled so a second click cannot start another save while this one runs, and re-enabled
        ' on every path out of the handler.
        btnOK.Enabled = False

        'Data Validation Check
        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        'Save
        If lfnSave() Then
            ' IIf evaluates both branches and returns Object. The message and the log type depend
            ' on isInsert from the constructor, so a second successful save in the same dialog
            ' still counts as an insert.
            Call fnShowMsg(IIf(isInsert = True, MessageList.MsgNewAdd, MessageList.MsgModify))
            Call FUNC_REPORT.fnAddWorking(Me.Text,
                                          IIf(isInsert = True, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update),
                                          txtName.Text)
            ' Setting DialogResult on a modal dialog closes it and hands OK back to the caller. A
            ' failed save leaves the dialog open for another try.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub

End Class
