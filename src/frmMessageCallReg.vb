' Shows one recorded phone call for editing. On load it reads the call by intIdx, fills the title,
' sender number, memo and registration date, links the caller to a member, then lists calls from
' the same number or member within the dtpCall date range. All queries share cmdSQL, da,
' dtDataTable and strConn, so each result must be read out of dtDataTable before the next query
' clears it. The member read at load is kept in intCallMemberIdx and compared with the member
' panel to detect a changed sender. OK validates, saves, logs, refreshes the main window and
' closes.
Imports NControlLibrary3

Public Class frmMessageCallReg
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' Member linked to the call when it was loaded; it stays 0 if no row came back. It is the
    ''' baseline for telling whether the user picked a different sender.
    ''' </summary>
    Private intCallMemberIdx As Integer = 0
    Private frmMain As frmMainMDI

#Region "Function"
    ''' <summary>
    ''' Loads the call record and only then calls fnUpdateList_Call, because that method clears and
    ''' refills the same dtDataTable.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Call_SELECT_For_Modify"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@CallIdx", SqlDbType.VarChar).Value = intIdx
            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            ' The connection is closed in Finally, so it is released even when Fill throws.
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                For Each dataRow As DataRow In dtDataTable.Rows
                    txtTitle.Text = dataRow.Item("CallTitle").ToString
                    txtSenderNumber.Text = DF.fnFormatPhoneNumber(dataRow.Item("SenderNumber").ToString)
                    ' The Tag keeps the raw number while Text shows the formatted one; queries and
                    ' the member search use the raw Tag value.
                    txtSenderNumber.Tag = dataRow.Item("SenderNumber").ToString
                    intCallMemberIdx = dataRow.Item("MemberIdx")
                    txtMemo.Text = dataRow.Item("EtcMemo").ToString
                    txtRegDate.Text = DF.fnFormatDate(dataRow.Item("Regdate"), DF.DateFormat.YYYY_년_MM_월_DD_일G_H_시_mm_분)
                Next
            Else
                ' No row for intIdx is reported but not fatal: the fields stay empty, the member
                ' stays 0, and the call list is still queried.
                fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        'other
        UcMemberNamePanel1.SetMemberCode = intCallMemberIdx

        'call
        Call fnUpdateList_Call(lvCall, txtSenderNumber.Tag, intCallMemberIdx)

    End Sub

    ''' <summary>
    ''' Lists calls matching the phone number or member between the dtpCall start and end dates,
    ''' with an icon index that reflects the call's state.
    ''' </summary>
    Private Sub fnUpdateList_Call(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList, ByVal strPhoneNumber As String, ByVal intMemerIdx As Integer)
        ' Load sets isFormLoadComplete before lfnUpdateInfo runs, so this guard only blocks calls
        ' made earlier, while the form is still being built.
        If isFormLoadComplete = False Then Exit Sub
        ' A hidden call panel skips the query entirely.
        If pnCallList.Visible = False Then Exit Sub

        Dim intCurretRow As Integer = -1

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Call_SELECT_FOR_NonMember"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@PhoneNumber", SqlDbType.VarChar).Value = strPhoneNumber
                .Add("@MemberIdx", SqlDbType.VarChar).Value = intMemerIdx
                .Add("@StartDate", SqlDbType.DateTime).Value = dtpCall.fnGetStartDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpCall.fnGetEndDate
            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            ' BeginUpdate/EndUpdate batch the redraw. EndUpdate sits in Finally so the list
            ' repaints even if a row fails.
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                Dim intTemp As Integer = 0
                For Each dataRow As DataRow In dtDataTable.Rows

                    ' Icon index: an absent call gets 2 and takes priority over the other flags,
                    ' an inbound call gets 0, and any other call gets 1. For example, AbsentTF and
                    ' InbounsTF both true gives 2.
                    intTemp = 0
                    If dataRow.Item("AbsentTF") Then
                        intTemp = 2
                    ElseIf dataRow.Item("InbounsTF") Then
                        intTemp = 0
                    Else
                        intTemp = 1
                    End If

                    With lvListItem.Items.Add(DF.fnFormatDate(dataRow.Item("RegDate"), DF.DateFormat.YYYY_년_MM_월_DD_일), intTemp)
                        .UseItemStyleForSubItems = False
                        ' The row's Tag keeps CallIdx so the row can be tied back to its call
                        ' record.
                        .Tag = dataRow.Item("CallIdx")
                        .SubItems.Add(dataRow.Item("CallTitle").ToString)
                        .SubItems.Add(dataRow.Item("CallTime").ToString)
                        .SubItems.Add(dataRow.Item("EtcMemo").ToString)
                    End With
                Next
            End If


        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Saves the call through SP_Company_Call_INSERT under the existing intIdx and returns True
    ''' only when the procedure's scalar result is positive.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim blnReturn As Boolean = False
        'insert

        Dim intMaster As Integer = 0
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Call_INSERT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@CallIdx", SqlDbType.Int).Value = intIdx
                .Add("@CallTitle", SqlDbType.VarChar).Value = txtTitle.Text
                .Add("@EtcMemo", SqlDbType.VarChar).Value = txtMemo.Text
                .Add("@MemberIdx", SqlDbType.Int).Value = UcMemberNamePanel1.SetMemberCode
                ' Only the first = assigns here; the rest compare from left to right. With a
                ' loaded member 15 and a panel member 22, (15 = 22) = False gives True, so the
                ' flag is set only when the sender changed.
                .Add("@MemberInsertTF", SqlDbType.Bit).Value = intCallMemberIdx = UcMemberNamePanel1.SetMemberCode = False
            End With

            strConn.Open()
            intMaster = cmdSQL.ExecuteScalar()
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try


        ' A result of 0 fails silently. A negative result is also reported through fnErrorReport
        ' with the procedure name. If ExecuteScalar threw, intMaster stays 0 and the save returns
        ' False.
        Select Case intMaster
            Case Is > 0
                blnReturn = True
            Case 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, intMaster, "")
        End Select

        Return blnReturn
    End Function

    Private Function lfnDataVelidate() As Boolean
        Dim blnReturn As Boolean = True

        ' Same comparison as the save flag: true only when the panel's member differs from the one
        ' loaded. Declining the prompt cancels the save.
        If intCallMemberIdx = UcMemberNamePanel1.SetMemberCode = False Then
            If fnMessageBox(DF.MessageType.YesNo, "발신자를 변경하시겠습니까?") = False Then
                Return False
            End If
        End If


        Return blnReturn
    End Function

    ''' <summary>
    ''' Deletes the member tagged on the first selected lvSender row. The success and fail counters
    ''' can only reach one between them, because a single row is processed.
    ''' </summary>
    Private Function lfnDeleteMember() As Boolean
        Dim blnReturn As Boolean = False
        Dim intResult As Integer = 0
        Dim intSeccess As Integer = 0
        Dim intFail As Integer = 0

        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_DELETE"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@Memberidx", SqlDbType.Int).Value = 0
            End With

            strConn.Open()
            cmdSQL.Parameters("@MemberIdx").Value = lvSender.SelectedItems(0).Tag.ToString
            intResult = cmdSQL.ExecuteScalar()

            Select Case intResult
                Case Is > 0
                    intSeccess = intSeccess + 1
                Case Else
                    intFail += 1
            End Select
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            strConn.Close()
        End Try

        ' If an exception occurs before the scalar is read, both counters stay 0, so the user sees
        ' the "cannot delete" message.
        If intSeccess > 0 Then
            fnShowMsg("삭제 하였습니다.(" & fnFormatComma(intSeccess) & "삭제/" & fnFormatComma(intFail) & "실패)")
            fnAddWorking(Text, FUNC_REPORT.WorkingLogDiv.Delete, "학생 삭제 (" & fnFormatComma(intSeccess) & "삭제/" & fnFormatComma(intFail) & "실패)")
            blnReturn = True
        Else
            fnShowMsg("삭제 할 수 없는 데이터입니다.")
            blnReturn = False
        End If

        Return blnReturn
    End Function
#End Region

#Region "데이터로드"
    ''' <summary>
    ''' The constructor always sets isInsert to False, so this form always edits the call identified
    ''' by inIdx.
    ''' </summary>
    Public Sub New(ByVal frm As frmMainMDI, ByVal inIdx As Integer)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        intIdx = inIdx
        Me.frmMain = frm
        isInsert = False

    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The default call-list range starts one month back. It must be set before
            ' lfnUpdateInfo triggers the list query.
            dtpCall.fnSetStartDate = Now.AddMonths(-1)


            isFormLoadComplete = True

            If isInsert = False Then
                lfnUpdateInfo()
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub


    Private Sub lvCall_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvCall.SelectedIndexChanged
        ' With nothing selected, the tooltip is cleared.
        If lvCall.SelectedItems.Count = 0 Then
            Me.ToolTip1.SetToolTip(lvCall, "")
        Else
            Me.ToolTip1.SetToolTip(lvCall, lvCall.SelectedItems(0).SubItems(lvCall.Columns.Count).Text)
        End If
    End Sub

#End Region

#Region "Control Event"
    Private Sub btnMemberAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemberAdd.Click
        Dim frm As New frmMemberReg(0)
        ' Only sender numbers beginning with "01" are copied into the new member form.
        If txtSenderNumber.Tag IsNot Nothing AndAlso txtSenderNumber.Tag.ToString.StartsWith("01", StringComparison.Ordinal) Then
            frm.txtMobileParent.fnSetNumber = txtSenderNumber.Tag
        End If

        ' Only a confirmed dialog replaces the panel's member. The change is not stored until OK
        ' saves it.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            UcMemberNamePanel1.SetMemberCode = frm.fnMemberIdx
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim frm As New frmMemberSearch(txtSenderNumber.Tag, "E", False)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            UcMemberNamePanel1.SetMemberCode = frm.fnGetMemberIdx
        End If

    End Sub

    Private Sub btnSendSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendSms.Click

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The button is disabled while validation and saving run, which blocks repeated clicks. It
        ' is re-enabled on every path that returns to the form.
        btnOK.Enabled = False

        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() = True Then
            DF.fnShowMsg(DF.MessageList.OK)
            ' isInsert is False here, so the work log records an Update, with text made from
            ' intIdx and the title.
            fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), intIdx & "/" & txtTitle.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' The main window is refreshed only when one was passed to the constructor, and only
            ' its phone-call views are updated.
            If frmMain Is Nothing = False Then
                frmMain.fnUpdateAllForm(frmMainMDI.UpdateFlage.PhoneCall)
            End If
            Me.Close()
        End If

        btnOK.Enabled = True
    End Sub
#End Region


End Class
