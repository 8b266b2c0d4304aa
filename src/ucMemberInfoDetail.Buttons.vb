' Handles the buttons and double-clicks of the member detail control, one region per tab: SMS,
' attendance, classes, counselling, card/fingerprint/barcode, calls, payments and points. Each
' handler follows the same order. It checks that a member index is loaded and that the list has a
' valid selection, asks for confirmation, then calls a delete or opens a modal form. On success it
' writes a working log and reloads only the affected list. Keys for the calls come from either the
' selected item's Tag or the code item that NLib.CodeItems.fnCtype returns for the list. Every
' modal form is disposed after ShowDialog returns.
Imports NLib = NControlLibrary3

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

#Region "Properties"
#End Region

#Region "SMS"
    ''' <summary>
    ''' Deletes a reserved message only after three checks pass: the selection check, a
    ''' confirmation, and the reservation rule below.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        '예약된건 취소
        If lvSMS.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "메시지") = False Then
            Exit Sub
        End If

        If fnMessageBox(NLib.DF.MessageType.QuestionYN, _
                        "(실제 발송된 메시지는 삭제가 불가능하며 예약중인 메시지만 삭제 가능합니다.)") = False Then Exit Sub
        ' The warning fires only when all three tests fail: CodeData is not "B", not "D", and the
        ' third column is not "전송대기". For example, CodeData "A" with status "전송대기" still passes
        ' and goes on to the delete.
        If NLib.CodeItems.fnCtype(lvSMS).CodeData <> "B" AndAlso NLib.CodeItems.fnCtype(lvSMS).CodeData <> "D" AndAlso lvSMS.SelectedItems(0).SubItems(2).Text <> "전송대기" Then
            fnMessageBox(NLib.DF.MessageType.WarningOK, "예약문자만 삭제 가능합니다.")
            Exit Sub
        End If

        ' The item's CodeAString is converted with CInt to the message number, and CodeData2 is
        ' passed alongside it. A False result means nothing was removed, which the Else branch
        ' reports as an already-sent message.
        If fnDeleteReserveSms(CInt(NLib.CodeItems.fnCtype(lvSMS).CodeAString), NLib.CodeItems.fnCtype(lvSMS).CodeData2) Then
            fnAddWorking(Me.Name, WorkingLogDiv.Delete, "예약메시지 삭제" & _
                        "(학생번호 :" & intMemberIdx & ")")
            fnMessageBox(NLib.DF.MessageType.InformationOK, _
                         "선택된 " & NLib.CodeItems.fnCtype(lvSMS).CodeData2 & " 예약메시지가 정상적으로 삭제되었습니다.")
            ' Only the SMS list is reloaded, so the deleted reservation disappears without
            ' refreshing the other tabs.
            fnUpdateList_Sms(lvSMS)
        Else
            fnShowMsg("삭제된 메시지가 없습니다. 이미 발송된 메시지입니다.", 2)
        End If

    End Sub

    ''' <summary>
    ''' The list double-click and the Show button share this handler.
    ''' </summary>
    Private Sub lvSMS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSMS.DoubleClick, btnShow.Click
        If lvSMS.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "LMS/MMS 내역") = False Then Exit Sub

        Const LMS$ = "LMS"
        Const MMS$ = "MMS"

        ' The detail form opens when CodeData is "C" or "D", or when CodeData2 is "LMS" or "MMS".
        ' CodeData "A" with CodeData2 "SMS" is refused, while CodeData "A" with "LMS" opens.
        If _
            (NLib.CodeItems.fnCtype(lvSMS).CodeData <> "C" AndAlso NLib.CodeItems.fnCtype(lvSMS).CodeData <> "D") AndAlso _
            (NLib.CodeItems.fnCtype(lvSMS).CodeData2 <> LMS AndAlso NLib.CodeItems.fnCtype(lvSMS).CodeData2 <> MMS) Then
            fnMessageBox(NLib.DF.MessageType.InformationOK, "상세보기는 LMS/MMS 메시지만 가능합니다.")
            Exit Sub
        End If

        ' The form receives the numeric key from CodeAString, the start date of the dtpSms range,
        ' and the item's CodeData.
        Dim frmX As New frmSmsMMSDetail(CType(NLib.CodeItems.fnCtype(lvSMS).CodeAString, Integer), _
                                        dtpSms.fnGetStartDate(), _
                                        NLib.CodeItems.fnCtype(lvSMS).CodeData)
        frmX.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly, as in every handler below.
        frmX.Dispose()
    End Sub
#End Region


#Region "Attend"
    Private Sub ucCalendarAttend_CarCellClick() Handles ucCalendarAttend.CarCellClick
        ' Any calendar cell click reloads the one-day attendance list for the clicked date.
        fnUpdateList_Attend_OneDay(lvAttend)
    End Sub
#End Region

#Region "Subject"
    Private Sub btnSubjectDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectDel.Click
        ' intMemberIdx is an Integer, so comparing it with Nothing means comparing with 0. While
        ' no member is loaded, the handler does nothing.
        If intMemberIdx = Nothing Then Exit Sub
        If lvSubject.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "수업") = False Then Exit Sub

        If fnMessageBox(NLib.DF.MessageType.QuestionYN, "") = False Then Exit Sub
        ' The class key is read from the selected item's Tag, converted through its string form to
        ' Integer.
        If fnDeleteSubject(CType(lvSubject.SelectedItems(0).Tag.ToString, Integer)) = True Then
            fnShowMsg(MessageList.MsgRemove)

            Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "수업삭제")

            Call fnUpdateList_Subject(lvSubject)
        End If

    End Sub
#End Region


#Region "Attend"
    Private Sub btnAttendTimeModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendTimeModify.Click
        If intMemberIdx = Nothing Then Exit Sub
        Dim frmX As frmMemberAttendTime
        ' When VARS_ATTEND_CHECK_CLASS_TF is True, a class must be selected and its Tag is passed
        ' to the form. Otherwise Nothing is passed as the second argument.
        If VARS_ATTEND_CHECK_CLASS_TF = True Then
            If lvSubject.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "수업") = False Then
                Exit Sub
            End If
            frmX = New frmMemberAttendTime(intMemberIdx, CType(lvSubject.SelectedItems(0).Tag, Integer))
        Else
            frmX = New frmMemberAttendTime(intMemberIdx, Nothing)
        End If

        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
        ' No list is reloaded after this form, whatever the dialog result.
        frmX.Dispose()

    End Sub

    Private Sub btnAttendDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendDel.Click
        If intMemberIdx = Nothing Then Exit Sub
        Dim intAttendNo, intAttendIdx As Integer
        ' The checked view decides which list supplies the keys. In both views CodeAString becomes
        ' intAttendNo and CodeData becomes intAttendIdx. With neither radio checked, the user is
        ' told to pick a view and nothing is deleted.
        If rdoAttendViewDivCalendar.Checked = True Then
            If lvAttend.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "출석") = False Then Exit Sub
            intAttendNo = CType(NLib.CodeItems.fnCtype(lvAttend).CodeAString, Integer)
            intAttendIdx = CType(NLib.CodeItems.fnCtype(lvAttend).CodeData, Integer)
        ElseIf rdoAttendViewDivList.Checked = True Then
            If lvAttendList.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "출석") = False Then Exit Sub
            intAttendNo = CType(NLib.CodeItems.fnCtype(lvAttendList).CodeAString, Integer)
            intAttendIdx = CType(NLib.CodeItems.fnCtype(lvAttendList).CodeData, Integer)
        Else
            fnMessageBox(NLib.DF.MessageType.InformationOK, "달력보기 또는 표보기를 선택하세요.")
            Exit Sub
        End If

        If fnMessageBox(NLib.DF.MessageType.QuestionYN, "") = False Then Exit Sub
        ' The member index and both keys go to FUNC_MEMBER.fnAttendDelete; the follow-up steps run
        ' only on True.
        If FUNC_MEMBER.fnAttendDelete(intMemberIdx, intAttendNo, intAttendIdx) = True Then
            fnShowMsg(MessageList.MsgRemove)
            Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "출석삭제")

            ' The table list is always reloaded, and the one-day list is reloaded only in calendar
            ' view, so whichever view is visible reflects the deletion.
            fnUpdateList_Attend(lvAttendList)
            If rdoAttendViewDivCalendar.Checked = True Then fnUpdateList_Attend_OneDay(lvAttend)
        End If

    End Sub

#End Region

#Region "Counsel"
    '==========================================================
    '==================    상담내역     =======================
    '==========================================================

    Private Sub btnCounselDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounselDel.Click

        If intMemberIdx = Nothing Then Exit Sub
        If lvCounsel.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "상담") = False Then Exit Sub
        If fnMessageBox(NLib.DF.MessageType.QuestionYN, "") = False Then Exit Sub
        ' The counsel key comes from the selected item's Tag.
        If fnDeleteCounsel(CType(lvCounsel.SelectedItems(0).Tag.ToString, Integer)) Then
            fnShowMsg(MessageList.MsgRemove)
            Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "상담삭제")

            fnUpdateList_Counsel(lvCounsel)
        End If

    End Sub

#End Region


#Region "Info"
    Private Sub btnChangeAttendCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCard.Click
        If intMemberIdx = Nothing Then Exit Sub
        ' The member index is passed in string form, so index 42 arrives as "42". An OK result
        ' reloads the member info so the new card shows.
        Dim frmX As New frmMemberRegRfCard(CType(intMemberIdx, String))
        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateInfo(intMemberIdx)
        End If
        frmX.Dispose()
    End Sub

    Private Sub btnChangeFingerPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeFinger.Click
        If intMemberIdx = Nothing Then Exit Sub
        ' Unlike the card and barcode forms, this form receives the index as an Integer.
        Dim frmX As New frmMemberRegFingerprint(intMemberIdx)
        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateInfo(intMemberIdx)
        End If
        frmX.Dispose()
    End Sub

    Private Sub btnChangeBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeBarcode.Click
        If intMemberIdx = Nothing Then Exit Sub
        Dim frmX As New frmMemberRegBarcode(CType(intMemberIdx, String))
        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateInfo(intMemberIdx)
        End If
        frmX.Dispose()
    End Sub
#End Region

#Region "Call"
    ''' <summary>
    ''' Neither a loaded member nor a caption is required here; the call record key comes from the
    ''' selected item's Tag, and Nothing is the first argument.
    ''' </summary>
    Private Sub btnCallModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCallModify.Click, lvCall.DoubleClick
        If lvCall.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength) = False Then Exit Sub
        Dim frmX As New frmMessageCallReg(Nothing, CType(lvCall.SelectedItems(0).Tag.ToString, Integer))
        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateList_CallList(lvCall)
        End If
        frmX.Dispose()

    End Sub

#End Region


#Region "Payment"
    Private Sub btnPayModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayModify.Click, lvPayment.DoubleClick
        If intMemberIdx = Nothing Then Exit Sub
        If lvPayment.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "수납") = False Then Exit Sub

        ' The payment key is the CInt of CodeAString, and CodeData is passed along with it.
        Dim frmX As New frmMemberPayModify(CInt(NLib.CodeItems.fnCtype(lvPayment).CodeAString), _
                                           NLib.CodeItems.fnCtype(lvPayment).CodeData)
        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateList_Pay(lvPayment)
        End If
        frmX.Dispose()
    End Sub

    Private Sub btnPayDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayDelete.Click
        If lvPayment.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "수납") = False Then Exit Sub
        If fnMessageBox(NLib.DF.MessageType.QuestionYN, "") = False Then Exit Sub

        ' CodeData chooses the delete routine. "A" goes to fnDeleteMemberPay, and "C" or "D" goes
        ' to fnDeleteMemberPayEtc. Any other value deletes nothing and shows nothing after the
        ' confirmation.
        Select Case NLib.CodeItems.fnCtype(lvPayment).CodeData
            Case "A"
                If FUNC_MEMBER.fnDeleteMemberPay(CType(NLib.CodeItems.fnCtype(lvPayment).CodeAString, Integer)) Then
                    NLib.DF.fnShowMsg(NLib.DF.MessageList.MsgRemove)
                    Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "수납 삭제")
                    fnUpdateList_Pay(lvPayment)
                End If
            Case "C", "D"
                If FUNC_MEMBER.fnDeleteMemberPayEtc(CType(NLib.CodeItems.fnCtype(lvPayment).CodeAString, Integer)) Then
                    NLib.DF.fnShowMsg(NLib.DF.MessageList.MsgRemove)
                    Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "수납 삭제")
                    fnUpdateList_Pay(lvPayment)
                End If
        End Select

    End Sub
#End Region

#Region "Point"

    Private Sub btnPointModity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPointModify.Click
        PointModify()
    End Sub

    Private Sub lvPoint_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPoint.DoubleClick
        PointModify()
    End Sub

    ''' <summary>
    ''' Shared by the Modify button and the list double-click so both paths apply the same checks.
    ''' The point key comes from the selected item's Tag.
    ''' </summary>
    Private Sub PointModify()
        If intMemberIdx = Nothing Then Exit Sub
        If lvPoint.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "포인트") = False Then Exit Sub

        Dim frmX As New frmMemberPointReg(intMemberIdx, CType(lvPoint.SelectedItems(0).Tag, Integer))
        If frmX.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateList_MemberPoint(lvPoint)
        End If
        frmX.Dispose()

    End Sub

    Private Sub btnPointDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPointRemove.Click
        If intMemberIdx = Nothing Then Exit Sub
        If lvPoint.vcValidListSelect(NLib.DF.ValidListItem.IsStringOrNumberLength, "포인트") = False Then Exit Sub
        If fnMessageBox(NLib.DF.MessageType.QuestionYN, "") = False Then Exit Sub

        If fnDeletePoint(CType(lvPoint.SelectedItems(0).Tag, Integer)) Then
            fnShowMsg(MessageList.MsgRemove)
            Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "포인트삭제")

            fnUpdateList_MemberPoint(lvPoint)
        End If

    End Sub

    Private Sub btnPointInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPointInit.Click, btnMiniPointInit.Click
        If intMemberIdx = Nothing Then Exit Sub
        ' The prompt wording depends on the sign of txtPoint. With "1500" (at least 0) it says the
        ' points are deducted ("차감"), and with "-200" it says they are accrued ("적립"). In both
        ' cases the balance becomes 0.
        If fnMessageBox(NLib.DF.MessageType.ImportantYesNo, _
                        "포인트를 초기화 하시겠습니까?" & vbCrLf & _
                        txtPoint.Text & "포인트가 " & IIf(CDbl(txtPoint.Text) >= 0, "차감", "적립") & _
                        "되고 현재포인트가 0이 됩니다.") = False Then Exit Sub

        ' On success the member info is reloaded before the point list, which refreshes txtPoint
        ' as well as the history.
        If fnDeletePointInit() Then
            fnShowMsg(MessageList.MsgModify)
            Call fnAddWorking(strMeText, WorkingLogDiv.Delete, "포인트초기화")
            fnUpdateInfo(intMemberIdx)
            fnUpdateList_MemberPoint(lvPoint)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reading returns intMemberIdx. Writing does not store the value here; instead it hands the
    ''' value to fnUpdateAll.
    ''' </summary>
    Public Property fnGetMemberIdx() As Integer
        Get
            Return intMemberIdx
        End Get
        Set(ByVal value As Integer)
            Call fnUpdateAll(value)
        End Set
    End Property

#Region "Visible"
    Public Sub fnSetVisibleForNormal()
        Try
            ' Disposing tabSecede removes that tab from the control. Any exception is passed to
            ' fnErrorReport with the control's Text.
            tabSecede.Dispose()
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region
End Class
