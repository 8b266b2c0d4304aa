''' <summary>
''' A list form for SMS records. fnUpdateList runs three stored procedures into one shared table,
''' filters the rows by keyword on the client side, builds the list view and writes the count,
''' success-rate and success/error labels. The two delete functions split the checked rows by the
''' text in the status column: pending rows go to reservation deletion and all other rows go to
''' message-content deletion. After a deletion, the handlers refresh the list and log the work.
''' isFormLoadComplete stays False until the combos are filled in Load, so refresh events raised
''' earlier do nothing.
''' </summary>
Public Class frmSmsList

    Private Sub fnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' This guard makes events raised during form setup return without querying, for example a
        ' DateValueChanged from dtpTermSMS. Load sets the flag only after both combos are
        ' populated.
        If Not isFormLoadComplete Then Exit Sub

        Dim SuccessSmsCount As Integer = 0
        Dim ErrorSmsCount As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The same command and parameter set serve all three procedures below. Each procedure
            ' receives the company, combo, term and date-range values.
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Sms_Select_For_Reserve"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MessageDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboDiv)
                .Add("@ResultDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboResult)
                .Add("@OneDayTF", SqlDbType.Bit).Value = True
                .Add("@TermTF", SqlDbType.Bit).Value = dtpTermSMS.SetViewDefaultTerm
                .Add("@UserKey", SqlDbType.VarChar).Value = 0
                .Add("@TargetDate", SqlDbType.DateTime).Value = dtpTermSMS.fnGetStartDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpTermSMS.fnGetEndDate
            End With
            da.SelectCommand = cmdSQL

            ' The table is cleared only once. The second and third Fill calls append their rows,
            ' so the list shows reserved, listed and reserve rows together.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

            cmdSQL.CommandText = "SP_SMS_SELECT_FOR_LIST"
            da.SelectCommand = cmdSQL
            da.Fill(dtDataTable)

            cmdSQL.CommandText = "SP_SMS_SELECT_RESERVE"
            da.SelectCommand = cmdSQL
            da.Fill(dtDataTable)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' This block runs even if the query block failed. It builds the list from whatever
        ' dtDataTable holds at that point.
        Try
            Me.Cursor = Cursors.WaitCursor
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows

                    ' A row is skipped only when the keyword appears in none of phone, member name
                    ' or message, with hyphens removed from both sides. For example, the keyword
                    ' "010-12" becomes "01012", which matches the phone "010-1234-5678".
                    If Not txtKeyword.Text = "" Then If InStr(dr("TR_PHONE").ToString.Replace("-", ""), txtKeyword.Text.Replace("-", "")) = 0 Then If InStr(dr("MemberName").ToString.Replace("-", ""), txtKeyword.Text.Replace("-", "")) = 0 Then If InStr(dr("TR_MSG").ToString.Replace("-", ""), txtKeyword.Text.Replace("-", "")) = 0 Then Continue For

                    ' Column 0 holds the send date. Its image index is replaced below by 0 or 1,
                    ' depending on the result status.
                    Dim lvDt As ListViewItem = lvListItem.Items.Add(NControlLibrary3.DF.fnFormatDate(CDate(dr("TR_SENDDATE").ToString), NControlLibrary3.DF.DateFormat.yyyy_MM_dd_HH_mm_ss), 0)
                    lvDt.UseItemStyleForSubItems = False

                    ' The delete functions read CodeAString and CodeData from this tag.
                    ' btnShow_Click also uses CodeAString to open the detail form.
                    lvDt.Tag = New NControlLibrary3.CodeItems(dr("TR_NUM"), dr("TR_SENDDATE"), dr("MessageDiv"))

                    lvDt.SubItems.Add(dr("MessageDiv"))
                    lvDt.SubItems.Add(dr("MemberName").ToString)
                    lvDt.SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dr("TR_PHONE").ToString, True))
                    ' The status column is SubItems(4), which the delete functions compare
                    ' against. When result_name is empty, it shows the pending placeholder text
                    ' that fnDeleteReserveSms treats as deletable. ColorNumber is used as an ARGB
                    ' integer.
                    lvDt.SubItems.Add(IIf(dr("result_name").ToString.Length > 0, dr("result_name").ToString, "결과수신대기")).ForeColor = Color.FromArgb(dr("ColorNumber"))
                    ' A row with both phone and message empty is shown as a deleted message in
                    ' red.
                    If dr("TR_PHONE").ToString.Length = 0 AndAlso dr("TR_MSG").ToString.Length = 0 Then
                        lvDt.SubItems.Add("[ 삭제된 메시지 입니다. ]").ForeColor = Color.Red
                    Else
                        lvDt.SubItems.Add(NControlLibrary3.DF.fnFormatEnterReplace(dr("TR_MSG").ToString))
                    End If
                    lvDt.SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dr("TR_CALLBACK").ToString, True))

                    ' Only "06" and "100 " (with its trailing space) count as success with image
                    ' 0. Every other status, including empty, counts as an error with image 1.
                    If dr("TR_RSLTSTAT").ToString = "06" Or dr("TR_RSLTSTAT").ToString = "100 " Then
                        SuccessSmsCount += 1
                        lvDt.ImageIndex = 0
                    Else
                        ErrorSmsCount += 1
                        lvDt.ImageIndex = 1
                    End If

                    lvDt.SubItems.Add(dr("MemberCode").ToString)

                    ' This re-selects the row whose TR_NUM matches the list's current key, so the
                    ' selection survives a refresh.
                    If dr("TR_NUM").ToString = lvListItem.vcCurrentListItemKey Then
                        lvDt.Selected = True
                    End If
                Next
            End If
            lvListItem.EndUpdate()

            lblStatus3.Text = "검색:" & NControlLibrary3.DF.fnFormatComma(lvListItem.Items.Count) & "건"

            If SuccessSmsCount > 0 Then
                ' The rate uses the number of rows shown after keyword filtering. For example, 3
                ' successes out of 4 items gives 75.
                lblStatus4.Text = "성공율:" & NControlLibrary3.DF.fnFormatComma((SuccessSmsCount / lvListItem.Items.Count) * 100) & "%"
            Else
                lblStatus4.Text = "성공율:  %"
            End If

            lblStatus5.Text = "성공:" & NControlLibrary3.DF.fnFormatComma(SuccessSmsCount) & "건 / " & NControlLibrary3.DF.fnFormatComma(ErrorSmsCount) & "건"
        Catch ex As Exception
            ' EndUpdate is repeated here so the list is not left suspended if building a row
            ' throws partway through.
            lvListItem.EndUpdate()
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '예약 문자 삭제
    Private Function fnDeleteReserveSms() As Integer
        Dim SqlResult As Integer = 0
        Dim DeleteResult As Integer = 0
        Dim ReturnCount As Integer = 0

        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SMS_DELETE"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@TR_NUM", SqlDbType.Int).Value = 0
            End With

            ' The connection is opened once for the whole loop and is closed in Finally even when
            ' a call fails.
            strConn.Open()

            For Each LvDt As ListViewItem In lvList.CheckedItems
                ' Only rows still waiting for a result or waiting to send are eligible. Rows
                ' already sent are skipped and are not counted.
                If LvDt.SubItems.Item(4).Text = "결과수신대기" Or LvDt.SubItems.Item(4).Text = "전송대기" Then
                    cmdSQL.Parameters("@TR_NUM").Value = NControlLibrary3.CodeItems.fnCtype(LvDt.Tag).CodeAString
                    ' A row counts as deleted only when the procedure's scalar result is greater
                    ' than zero.
                    SqlResult = cmdSQL.ExecuteScalar
                    If SqlResult > 0 Then
                        ReturnCount += 1
                    End If
                End If
            Next

            ' This is assigned after the whole loop. If an exception occurs, the function
            ' returns the number of rows deleted before it.
            DeleteResult = ReturnCount
        Catch ex As Exception
            DeleteResult = ReturnCount
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        Return DeleteResult
    End Function

    '예약 문자 내용 삭제
    Private Function fnDeleteMessage() As Integer
        Dim SqlResult As Integer = 0
        Dim DeleteResult As Integer = 0
        Dim ReturnCount As Integer = 0

        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SEND_SMS_DELETE_FOR_Message"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@TR_NUM", SqlDbType.Int).Value = 0
                .Add("@TargetDate", SqlDbType.DateTime).Value = Now
            End With

            strConn.Open()

            For Each LvDt As ListViewItem In lvList.CheckedItems
                ' This is the complement of fnDeleteReserveSms. Only rows whose status is neither
                ' pending text have their content deleted.
                If Not LvDt.SubItems.Item(4).Text = "결과수신대기" And Not LvDt.SubItems.Item(4).Text = "전송대기" Then

                    cmdSQL.Parameters("@TR_NUM").Value = NControlLibrary3.CodeItems.fnCtype(LvDt.Tag).CodeAString
                    ' The tag's date replaces the Now placeholder, so each call targets that row's
                    ' own send date.
                    cmdSQL.Parameters("@TargetDate").Value = NControlLibrary3.CodeItems.fnCtype(LvDt.Tag).CodeData
                    SqlResult = cmdSQL.ExecuteScalar
                    If SqlResult > 0 Then
                        ReturnCount += 1
                    End If
                End If
            Next

            ' On an exception, DeleteResult stays 0, so the caller reports no deletions even if
            ' some calls succeeded.
            DeleteResult = ReturnCount
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        Return DeleteResult
    End Function

    ' 폼 로드
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnSetComboSmsDiv(cboDiv)    'SMS 구분
        Call NControlLibrary3.DF.fnSetComboSmsResult(cboResult)    'SMS 전송 결과

        ' The flag is set after the combos are filled, so the first query uses their populated
        ' values.
        isFormLoadComplete = True

        Try
            fnUpdateList(lvList)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The keyword filter runs on the client side, so each Enter re-runs the full database query.
    ''' </summary>
    Private Sub txtKeyword_KeyEnter() Handles txtKeyword.KeyEnter
        fnUpdateList(lvList)
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        btnShow_Click(sender, e)
    End Sub

    Private Sub btnSearchSms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchSms.Click, btnRefresh.Click
        fnUpdateList(lvList)
    End Sub

    Private Sub dtpTermSMS_DateValueChanged() Handles dtpTermSMS.DateValueChanged
        fnUpdateList(lvList)
    End Sub

    '상세정보 보기
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Opening the detail view requires exactly one selected SMS.
        If Not lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.One, "SMS") Then Exit Sub
        ' The CodeAString taken from the list is converted to Integer to open the detail form.
        Dim frm As New frmSmsMMSDetail(CType(NControlLibrary3.CodeItems.fnCtype(lvList).CodeAString, Integer))
        frm.ShowDialog()
    End Sub

    '예약삭제
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Deletion acts on checked items and needs at least one selection.
        If Not lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.MultySelect, "SMS") Then Exit Sub

        Dim DeleteCount As Integer = 0

        If Not fnMessageBox(NControlLibrary3.DF.MessageType.Question, "예약SMS를 삭제하시겠습니까?" & vbNewLine & "삭제 후 복구는 불가능합니다") Then Exit Sub

        DeleteCount = fnDeleteReserveSms()

        ' The list is refreshed and the work logged only when at least one row was deleted.
        If DeleteCount > 0 Then
            fnUpdateList(lvList)
            fnShowMsg("SMS삭제" & DeleteCount & "건", 2)
            fnAddWorking(Me.Text, WorkingLogDiv.Delete, "SMS삭제" & DeleteCount & "건")

            ' Other open forms are told to refresh their SMS data through the main MDI form.
            My.Forms.frmMainMDI.fnUpdateAllForm(frmMainMDI.UpdateFlage.Sms)
        Else
            ' A zero count means none of the checked rows were still pending.
            fnShowMsg("삭제된 SMS가 없습니다. 이미 발송된 SMS입니다.", 2)
        End If

    End Sub

    '문자 내용 삭제
    Private Sub btnDeleteMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteMemo.Click
        If Not lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.MultySelect, "SMS") Then Exit Sub

        Dim DeleteCount As Integer = 0

        If Not fnMessageBox(NControlLibrary3.DF.MessageType.Question, "내용을 삭제하시겠습니까?" & vbNewLine & "삭제 후 복구는 불가능합니다") Then Exit Sub

        ' Only already-sent rows are processed here, so a zero count means every checked row was
        ' still pending.
        DeleteCount = fnDeleteMessage()

        If DeleteCount > 0 Then
            fnUpdateList(lvList)
            fnShowMsg("SMS삭제" & DeleteCount & "건", 2)

            fnAddWorking(Me.Text, WorkingLogDiv.Delete, "SMS삭제" & DeleteCount & "건")
        Else
            fnShowMsg("삭제된 SMS가 없습니다. 아직 발송되지 않은 SMS입니다.", 2)
        End If
    End Sub

    'SMS 전송
    Private Sub btnSendSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendSms.Click

    End Sub

    '인쇄
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Try
            ' This prints the current list view contents as shown, after keyword filtering.
            Dim PrintListView As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, "학원매니저", lvList, 20)

            PrintListView.sbPrintDocument()
            fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 출력")

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    '엑셀 출력
    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExcel.Click
        ' This exports the list view as currently displayed. The log entry is written right after,
        ' with no error handling around the export.
        Call NControlLibrary3.DF.fnExcelOutput(Me.lvList, Me.Text)
        fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

End Class
