' Lists the company's MMS and LMS messages for a date range, filters them by keyword, and lets the
' user open one, delete waiting ones, print the list or export it. lfnUpdateList runs three stored
' procedures into the shared dtDataTable and turns each row into a list item. Each item's Tag
' holds the message number and a source-table letter, and fnDeleteReserveSms and btnShow_Click
' read it back. Every refresh handler goes through lfnUpdateList, which does nothing until the
' Load handler sets isFormLoadComplete. cmdSQL, da, strConn and dtDataTable are shared, so each
' method opens strConn and closes it again in its Finally block.
Imports System.Data.SqlClient
Imports NControlLibrary3

Public Class frmSmsListLMS
#Region "VAST 전역변수 "
#End Region

#Region "Function"
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Load fills both combos before it sets this flag, so no refresh can query with an
        ' unfilled result combo.
        If Me.isFormLoadComplete = False Then Exit Sub
        Dim iListOrder As Integer = -1
        Dim vcSmsDiv As String
        Dim vcTableKey As String
        Dim iListCount As Integer = 0
        Dim iListCount1 As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = Cursors.WaitCursor
            'Master Display
            cmdSQL.CommandType = CommandType.StoredProcedure
            ' All three procedures run with this one parameter set; the result filter comes from
            ' cboResult and the period from dtpTermSMS.
            cmdSQL.CommandText = "SP_MMS_Select_For_Reserve"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@ResultDiv", SqlDbType.VarChar).Value = DF.fnComboData(cboResult)
                .Add("@OneDayTF", SqlDbType.Bit).Value = True
                .Add("@TermTF", SqlDbType.Bit).Value = dtpTermSMS.SetViewDefaultTerm
                .Add("@UserKey", SqlDbType.VarChar).Value = 0
                .Add("@TargetDate", SqlDbType.DateTime).Value = dtpTermSMS.fnGetStartDate()
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpTermSMS.fnGetEndDate()
            End With
            da.SelectCommand = cmdSQL
            ' The table is cleared only here, so the three Fill calls append to it. If a later
            ' procedure throws, rows from the earlier ones stay and are still listed.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
            cmdSQL.CommandText = "SP_MMS_Select_For_List"
            da.SelectCommand = cmdSQL
            da.Fill(dtDataTable)

            cmdSQL.CommandText = "SP_MMS_SELECT_RESERVE"
            da.SelectCommand = cmdSQL
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            Me.Cursor = Cursors.WaitCursor
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            If dtDataTable.Rows.Count > 0 Then
                ' vcSmsDiv is carried from row to row. A row whose SmsTable matches no name keeps
                ' the previous row's letter, and the first such row gets "C".
                vcSmsDiv = "C"
                For Each dsRow As DataRow In dtDataTable.Rows
                    ' Hyphens are removed from both sides, so the keyword "1234-5678" matches the
                    ' phone "010-1234-5678". A row is kept when phone, name or message contains
                    ' the keyword, and skipped otherwise.
                    If txtKeyword.Text <> "" Then
                        If InStr(dsRow.Item("TR_PHONE").ToString.Replace("-", ""), txtKeyword.Text.Replace("-", "")) Then
                        ElseIf InStr(dsRow.Item("MemberName").ToString.Replace("-", ""), txtKeyword.Text.Replace("-", "")) Then
                        ElseIf InStr(dsRow.Item("TR_MSG").ToString.Replace("-", ""), txtKeyword.Text.Replace("-", "")) Then
                        Else
                            Continue For
                        End If
                    End If

                    ' A row is labelled "MMS" when FILE_PATH1 is non-empty and "LMS" otherwise;
                    ' fnDeleteReserveSms turns this text into @MmsTF.
                    Dim lviItem As System.Windows.Forms.ListViewItem = lvListItem.Items.Add(CStr(IIf(dsRow.Item("FILE_PATH1").ToString.Length > 0, "MMS", "LMS")), 0)
                    lviItem.UseItemStyleForSubItems = False
                    lviItem.ImageIndex = 0


                    ' The checks run in this order and the first match wins, so a name containing
                    ' both SC_LOG and MMS_LOG gets "A".
                    If InStr(dsRow.Item("SmsTable").ToString.ToUpper, "SC_LOG") > 0 Then
                        vcSmsDiv = "A"
                    ElseIf InStr(dsRow.Item("SmsTable").ToString.ToUpper, "SC_TRAN") > 0 Then
                        vcSmsDiv = "B"
                    ElseIf InStr(dsRow.Item("SmsTable").ToString.ToUpper, "MMS_LOG") > 0 Then
                        vcSmsDiv = "C"
                    ElseIf InStr(dsRow.Item("SmsTable").ToString.ToUpper, "MMS_MSG") > 0 Then
                        vcSmsDiv = "D"
                    ElseIf InStr(dsRow.Item("SmsTable").ToString.ToUpper, "MSG_QUEUE") > 0 Then
                        vcSmsDiv = "E"
                    ElseIf InStr(dsRow.Item("SmsTable").ToString.ToUpper, "MSG_RESULT") > 0 Then
                        vcSmsDiv = "F"
                    End If
                    ' The delete and detail paths read this pair back through CodeItems.fnCtype:
                    ' the number as the message key and the letter as CodeData.
                    lviItem.Tag = New CodeItems(CStr(dsRow.Item("TR_NUM")), vcSmsDiv)
                    ' CDate throws on a value that is not a date. The Catch below then stops the
                    ' loop and leaves the rows added so far.
                    lviItem.SubItems.Add(DF.fnFormatDate(CDate(dsRow.Item("TR_SENDDATE").ToString), DF.DateFormat.SecMaskingString))
                    lviItem.SubItems.Add(dsRow.Item("MemberName").ToString)
                    lviItem.SubItems.Add(DF.fnFormatPhoneNumber(dsRow.Item("TR_PHONE").ToString, True))
                    ' fnDeleteReserveSms finds this result text at SubItems(4). A status outside 0
                    ' to 3 adds an empty sub item, so every later column stays in place.
                    Select Case dsRow.Item("TR_SENDSTAT")
                        Case "0"
                            lviItem.SubItems.Add("전송대기")
                        Case "1"
                            lviItem.SubItems.Add("송신중")
                        Case "2"
                            lviItem.SubItems.Add("송신완료")
                        Case "3"
                            ' Only status 3 shows the text from result_name, coloured by the ARGB
                            ' integer in ColorNumber.
                            lviItem.SubItems.Add(dsRow.Item("result_name").ToString).ForeColor = Color.FromArgb(CInt(dsRow.Item("ColorNumber")))
                        Case Else
                            lviItem.SubItems.Add("")
                    End Select
                    lviItem.SubItems.Add(DF.fnFormatEnterReplace(dsRow.Item("TR_MSG").ToString))
                    lviItem.SubItems.Add(DF.fnFormatPhoneNumber(dsRow.Item("TR_CALLBACK").ToString, True))
                    ' Only the exact strings "1000" and "100 " (with the trailing space) count as
                    ' success and get image 0; every other value counts as a failure and gets
                    ' image 1.
                    If dsRow.Item("TR_RSLTSTAT").ToString() = "1000" Or dsRow.Item("TR_RSLTSTAT").ToString() = "100 " Then
                        iListCount += 1
                        lviItem.ImageIndex = 0
                    Else
                        iListCount1 += 1
                        lviItem.ImageIndex = 1
                    End If
                    lviItem.SubItems.Add(dsRow.Item("MemberCode").ToString)
                    ' Reselects the item whose key matches vcCurrentListItemKey, so the selection
                    ' survives a refresh.
                    If dsRow.Item("TR_NUM").ToString = lvListItem.vcCurrentListItemKey Then lviItem.Selected = True
                Next
            End If

            lblStatus3.Text = "검색:" & DF.fnFormatComma(CStr(lvListItem.Items.Count)) & "건"
            If iListCount > 0 Then
                ' The rate is successes divided by shown items, times 100; 3 of 4 gives 75.
                ' Items.Count is at least iListCount here, so it is never zero.
                lblStatus4.Text = "성공율:" & DF.fnFormatComma(CStr(iListCount / lvListItem.Items.Count * 100)) & "%"
            Else
                lblStatus4.Text = "성공율:  %"
            End If
            lblStatus5.Text = "성공:" & DF.fnFormatComma(CStr(iListCount)) & "건 / " & DF.fnFormatComma(CStr(iListCount1)) & "건"
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate is in Finally so it pairs with BeginUpdate even when building a row fails.
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each checked row whose status column reads "전송대기", one SP_MMS_DELETE call per row,
    ''' and returns how many calls returned a scalar above zero. Rows in any other state are skipped
    ''' silently.
    ''' </summary>
    Private Function fnDeleteReserveSms() As Integer
        Dim iReturn As Integer = 0
        Dim iResult As Integer = 0
        Dim iListOrder As Integer = 0
        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_MMS_DELETE"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    ' The parameters are created once with placeholder values, and the loop
                    ' overwrites only their values for each row.
                    .Add("@TR_NUM", SqlDbType.Int).Value = 0
                    .Add("@MmsTF", SqlDbType.Bit).Value = False
                End With
                strConn.Open()

                For Each iListItem As ListViewItem In lvList.CheckedItems
                    If iListItem.SubItems(4).Text = "전송대기" Then
                        cmdSQL.Parameters("@TR_NUM").Value = CodeItems.fnCtype(iListItem.Tag).CodeAString
                        cmdSQL.Parameters("@MmsTF").Value = IIf(iListItem.Text = "MMS", 1, 0)
                        ' If the procedure returns no value, CType(Nothing, Integer) gives 0 and
                        ' the row is not counted.
                        iResult = CType(.ExecuteScalar(), Integer)
                        If iResult > 0 Then iListOrder += 1

                    End If
                Next
                ' This is assigned after the loop, and in the Catch too, so an exception part-way
                ' through still returns the rows that were already deleted.
                iReturn = iListOrder
            End With
        Catch ex As Exception
            iReturn = iListOrder
            fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try
        Return iReturn
    End Function
#End Region

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both combos are filled before the flag is set, so the first refresh below reads a filled
        ' result combo.
        fnSetComboSmsDiv(cboDiv)
        DF.fnSetComboSmsResult(cboResult)
        isFormLoadComplete = True
        Try
            lfnUpdateList(lvList)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub txtKeyword_KeyEnter() Handles txtKeyword.KeyEnter
        lfnUpdateList(lvList)
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        btnShow_Click(sender, e)
    End Sub

    Private Sub btnSearchSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchSms.Click, btnRefresh.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub dtpTermSMS_DateValueChanged() Handles dtpTermSMS.DateValueChanged
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim iSmiKey As Integer
        If lvList.vcValidListSelect(ValidListItem.Normal, "SMS") = False Then Exit Sub
        ' The selected item's key is converted to Integer; a non-numeric key throws here.
        iSmiKey = CType(CodeItems.fnCtype(lvList).CodeAString, Integer)
        ' The detail form gets the key, the period start and the source-table letter from the
        ' item's Tag.
        Dim frm As New frmSmsMMSDetail(iSmiKey, dtpTermSMS.fnGetStartDate, CodeItems.fnCtype(lvList).CodeData)
        frm.ShowDialog()

    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If lvList.vcValidListSelect(ValidListItem.SendDeliveryDeleteOne, "MMS") = False Then Exit Sub
        Dim iResult As Integer = 0
        If fnMessageBox(MessageType.Question, "예약MMS를 삭제하시겠습니까?" & vbCrLf & "삭제 후 복구는 불가능합니다") = False Then Exit Sub
        iResult = fnDeleteReserveSms()
        ' A zero count covers both cases: no checked row was still waiting, or every delete call
        ' returned zero. The message shown for it assumes the first case.
        If iResult > 0 Then
            lfnUpdateList(lvList)
            fnShowMsg("MMS삭제" & CStr(iResult) & "건", 2)
            fnAddWorking(Me.Text, WorkingLogDiv.Delete, "MMS삭제" & CStr(iResult) & "건")
        Else
            fnShowMsg("삭제된 MMS가 없습니다. 이미 발송된 MMS입니다.", 2)
        End If

    End Sub

    Private Sub btnSendSms_Click(sender As System.Object, e As System.EventArgs) Handles btnSendSms.Click
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try

            ' The list is printed with the form's title as the heading and the current time turned
            ' into a string.
            Dim pdoListPrint As New DF_LIST_PRINT(Me.Text, "", CStr(Now), True, "샘플학원", lvList, 20)
            pdoListPrint.sbPrintDocument()
            fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        DF.fnExcelOutput(lvList, Me.Text)
        fnAddWorking(Me.Text, WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

End Class
