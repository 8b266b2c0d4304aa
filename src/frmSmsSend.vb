' Collects an outgoing text message for a recipient list, checks it, and closes with
' DialogResult.OK so the caller can read the results through the public fnGet* functions and
' GetFilePath. The constructor flag picks between two modes. In member mode the caller fills
' lvMember through fnSetMemberAdd and a receiver division must be chosen. In non-member mode
' fnSetMoblie parses numbers typed into txtMobile into checkable items. Message size is counted in
' bytes with Encoding.Default and drives the SMS/LMS/MMS indicator: 80 bytes for SMS, 160 with
' split sending, 2000 for long or image messages. Saved messages are read, inserted and deleted
' through stored procedures on the shared cmdSQL, da, dtDataTable and strConn objects.
Imports RaldeLin.EduMainFunction
Imports RaldeLin.FUNC_REPORT
Imports RaldeLin.mdCommonFunction
Imports NControlLibrary3.DF
Imports NControlLibrary3
Imports NControlLibrary3.VistaControls

Public Class frmSmsSend
    ''' <summary>
    ''' Set only by the constructor. It decides the layout in Load, whether lfnDataVelidate requires
    ''' a receiver division, and whether checked items are needed.
    ''' </summary>
    Private isMemberTF As Boolean = True      ' 회원여부
    Private UserKey As Integer = 0
    Private UserName As String = ""
    Private UserMobile As String = ""
    Private intMaxCount As Integer = 80
    ''' <summary>
    ''' Has 100 slots, but fnUpdateSymble fills only indexes 0 to 49, one per symbol.
    ''' </summary>
    Private lblSpChar(99) As Label
    Private RemindSms As Integer = 0 ' SMS 잔여수량

    ''' <summary>
    ''' Becomes True only when an image is accepted in btnMMS_Click and False again in
    ''' btnRefresh_Click. Update_MMS_Status and txtSMS_TextChanged branch on it.
    ''' </summary>
    Private isMMS As Boolean = False
    ''' <summary>
    ''' Index into imgMMS for the chosen picture. Update_MMS_Status resets it to -1 when leaving MMS
    ''' mode, so it must be valid whenever isMMS is True.
    ''' </summary>
    Private intMMSIdx As Integer = -1
    ''' <summary>
    ''' Image file name returned by the picture dialog. It is handed to the caller through
    ''' GetFilePath.
    ''' </summary>
    Private strImageFileName As String = String.Empty
    ''' <summary>
    ''' Byte limit shown in txtSmsLength: 80 for SMS, 160 for split sending, 2000 for LMS/MMS. The
    ''' validation and key checks use their own literal limits, not this field.
    ''' </summary>
    Private intMaxLength As Integer = 80

#Region "사용자 정의 함수"
    ''' <summary>
    ''' Reloads the company's saved messages into the given list. Each item shows MessageText and
    ''' carries SmsMessageIdx in Tag. The row whose key matches vcCurrentListItemKey is reselected.
    ''' The second Try still runs after a failed query and rebuilds the list from whatever
    ''' dtDataTable holds at that point.
    ''' </summary>
    Private Sub lfnUpdateList_SmsMessage(ByVal lvListItem As VistaList)
        Dim LastIdx As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_SmsMessage_SELECT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            ' dtDataTable is shared, so it is cleared first; otherwise Fill would append to rows
            ' left from an earlier query.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Try
            With lvListItem
                ' BeginUpdate holds back repainting while items are added. The Catch below also
                ' calls EndUpdate so the list is not left frozen after an error.
                .BeginUpdate()
                .Items.Clear()

                If dtDataTable.Rows.Count > 0 Then
                    Dim dr As DataRow
                    Dim lvi As ListViewItem

                    For Each dr In dtDataTable.Rows
                        lvi = .Items.Add(dr("MessageText"), 0)
                        lvi.UseItemStyleForSubItems = False
                        lvi.ImageIndex = 0                         ' 이미지 설정
                        lvi.Tag = dr("SmsMessageIdx")       ' Key설정
                        ' Keys are compared as strings. This keeps the previously current message
                        ' selected after a save or delete refresh.
                        If dr("SmsMessageIdx").ToString = .vcCurrentListItemKey Then LastIdx = lvi.Index
                        lvi = Nothing
                    Next
                End If

                .EndUpdate()

                ' LastIdx stays -1 when no row matched the current key.
                .vcSelectedIndex = LastIdx
            End With
        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Writes a receiver summary and the remaining message balance. Every item in lvMember is
    ''' counted, checked or not. For example, five items give "first item 외 4명", and an empty list
    ''' gives the red "전송 대상 없음".
    ''' </summary>
    Private Sub UpdateInfo_ReceiverCount()
        Try
            If lvMember.Items.Count = 0 Then
                txtReceiveInfo.Text = "전송 대상 없음"
                txtReceiveInfo.ForeColor = Color.Red
            Else
                ' One to three receivers are listed by name joined with commas. From four on, only
                ' the first name is shown plus the count of the others.
                Select Case lvMember.Items.Count
                    Case 1
                        txtReceiveInfo.Text = lvMember.Items(0).SubItems(0).Text
                    Case 2
                        txtReceiveInfo.Text = lvMember.Items(0).SubItems(0).Text & "," & lvMember.Items(1).SubItems(0).Text
                    Case 3
                        txtReceiveInfo.Text = lvMember.Items(0).SubItems(0).Text & "," & lvMember.Items(1).SubItems(0).Text & "," & lvMember.Items(2).SubItems(0).Text
                    Case Else
                        txtReceiveInfo.Text = lvMember.Items(0).SubItems(0).Text & " 외 " & (lvMember.Items.Count - 1) & "명"
                End Select
                txtReceiveInfo.ForeColor = Color.Blue
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Try
            txtRemidInfo.Text = mdCommonFunction.fnGetReimaindSms()
            ' InStr is 1-based, so a result above 0 means the balance text contains "(0건)". That
            ' turns the text red.
            If InStr(txtRemidInfo.Text, "(0건)") > 0 Then
                txtRemidInfo.ForeColor = Color.Red
            Else
                txtRemidInfo.ForeColor = Color.Blue
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-runs the summary each time the number of checked items changes.
    ''' </summary>
    Private Sub lvMember_CheckedCountChange(ByVal CheckedCount As Integer) Handles lvMember.CheckedCountChange
        UpdateInfo_ReceiverCount()
    End Sub
    ''' <summary>
    ''' Builds 50 clickable symbol labels on pnlSpChar in two rows of 25. Each label is 16×16 and
    ''' placed at x = col*24+12, y = row*32+12. For example, symbol 26 sits at row 1, column 1,
    ''' which is (36, 44).
    ''' </summary>
    Private Sub fnUpdateSymble()
        Dim SpChar() As Char = New Char(49) {"※"c, "☆"c, "★"c, "○"c, "●"c, "◎"c, "◇"c, _
                                             "◆"c, "□"c, "■"c, "△"c, "▲"c, "▽"c, "▼"c, _
                                             "→"c, "←"c, "↑"c, "↓"c, "↔"c, "〓"c, _
                                             "◁"c, "◀"c, "▷"c, "▶"c, "♤"c, "♠"c, "♡"c, _
                                             "♥"c, "♧"c, "♣"c, "⊙"c, "◈"c, "▣"c, "◐"c, _
                                             "◑"c, "▒"c, "▦"c, "▩"c, "♨"c, "☎"c, "☜"c, _
                                             "☞"c, "↕"c, "♩"c, "♪"c, "♬"c, "㉿"c, "™"c, _
                                             "º"c, "§"c}
        Dim SpCharCount As Integer = 0
        Dim iRow As Integer = 0
        Dim iCol As Integer = 0

        Try
            For iRow = 0 To 1
                For iCol = 0 To 24
                    lblSpChar(SpCharCount) = New Label()
                    With lblSpChar(SpCharCount)
                        .Name = "lblSpChar" & SpCharCount.ToString
                        .Text = SpChar(SpCharCount).ToString
                        .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                        .Font = New Font("굴림", 10, FontStyle.Regular)
                        .BackColor = Color.Transparent
                        .Cursor = Cursors.Hand
                        .Width = 16
                        .Height = 16
                        .Location = New Point(iCol * (16 + 8) + 12, iRow * (16 + 16) + 12)
                    End With
                    ' All labels share these three handlers, which act on the sender label.
                    AddHandler lblSpChar(SpCharCount).Click, AddressOf lblSpChar_Click
                    AddHandler lblSpChar(SpCharCount).MouseEnter, AddressOf lblSpChar_MouseEnter
                    AddHandler lblSpChar(SpCharCount).MouseLeave, AddressOf lblSpChar_MouseLeave
                    pnlSpChar.Controls.Add(lblSpChar(SpCharCount))
                    SpCharCount += 1
                    ' Exit For leaves only the inner loop. Because 50 symbols fill exactly two
                    ' rows of 25, the outer loop ends on its own right after.
                    If SpCharCount = SpChar.Length Then Exit For
                Next
            Next
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the send checks in order and shows a message at the first failure before returning
    ''' False. It also unchecks invalid items as a side effect. Exceptions in the byte-length and
    ''' spam checks are reported but do not block, so it can still return True after them.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim isValid As Boolean = True
        Dim lvi As ListViewItem
        Dim dtReserve As Date
        Dim intLen As Integer

        ' And does not short-circuit, so fnCodeCurrentCode is evaluated in non-member mode too.
        ' Only member mode requires a division code.
        If isMemberTF And fnCodeCurrentCode(cboReceive).Length = 0 Then
            MsgBox("전송 대상을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            cboReceive.Focus()
            Return False
        End If

        ' Items with an empty Tag are the ones fnSetMoblie marked as unparseable or duplicate.
        ' They are unchecked so only valid numbers stay checked.
        For Each lvi In lvMember.Items
            If lvi.Tag = "" Then
                lvi.Checked = False
            End If
        Next

        ' In member mode the list has no checkboxes, so any item is enough. In non-member mode at
        ' least one item must still be checked after the step above.
        If lvMember.Items.Count = 0 OrElse (Not isMemberTF AndAlso lvMember.CheckedItems.Count = 0) Then   ' 전송대상이 0건인 경우 리턴
            mdCommonFunction.fnMessageBox(DF.MessageType.PrevInsert, "전송대상이 없습니다. 전송대상을 확인하세요.")
            Return False
        End If

        isValid = fnValidTextBox(txtMessage, "문자내용")
        If isValid = False Then Return False

        Try
            intLen = 0
            ' Encoding.Default is the system ANSI code page. On a Korean code page each Hangul
            ' syllable counts as two bytes, so 40 syllables already reach 80 bytes.
            intLen = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)

            '1. 분리전송 클릭하지 않았고, MMS 전송도 아닌데, 입력한 글자수가 80 보다 크면 삭제되어서 발송됨을 알려줌.
            If chkSplitTF.Checked = False And chkMmsTF.Checked = False And intLen > 80 Then
                ' This only warns; the user may go on. Nothing here shortens the text.
                If mdCommonFunction.fnMessageBox(DF.MessageType.YesNo, "입력한 글자수가 80Byte를 넘었습니다. 넘는 부분은 삭제되서 발송됩니다." & vbCrLf & "계속하시겠습니까?") = False Then
                    Return False
                End If
            End If


        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        ' 예약전송이면 예약 일시 검사
        If chkReserveTF.Checked Then
            ' Takes the date from one picker and the hour and minute from the other, with seconds
            ' set to 0. A reservation for the current minute is therefore already earlier than
            ' Now, which carries seconds, and it is rejected.
            dtReserve = New Date(dtpReserveDate.Value.Year, dtpReserveDate.Value.Month, dtpReserveDate.Value.Day, dtpReserveTime.Value.Hour, dtpReserveTime.Value.Minute, 0)
            If dtReserve < Now Then
                MsgBox("SMS 전송 예약은 과거 일시를 지정할 수 없습니다.", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If

        Try
            ' Returns the offending fragment, or an empty string when the text passes. Only a
            ' non-empty result blocks sending.
            Dim strToday As String = fnValidSmsSpamCheck("RALDELIN", VAR_USER_NAME, VAR_USER_ID, txtMessage.Text)
            If strToday.Length > 0 Then
                MsgBox("스팸으로 의심되는 문자열이 있어 전송할 수 없습니다." & vbNewLine & _
                       "SMS 메시지의 내용 중 '" & strToday & "'를(을) 수정하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
                txtMessage.Focus()
                Return False
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        ' Every earlier failure has already returned, so isValid is True here.
        Return isValid
    End Function
    ''' <summary>
    ''' Inserts a saved message through a stored procedure and reads its scalar result. Above 0
    ''' means saved; 0 fails silently; a negative value is reported with the procedure name and
    ''' code. If the call throws, intReturn stays 0 and the function returns False after the error
    ''' report.
    ''' </summary>
    Private Function lfnSaveMessage(ByVal intMessageIdx As Integer, ByVal strMessage As String) As Boolean
        Dim isSave As Boolean = False
        Dim intReturn As Integer = 0

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_SmsMessage_INSERT"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SmsMessageIdx", SqlDbType.Int).Value = intMessageIdx
                .Add("@MessageText", SqlDbType.VarChar).Value = strMessage
            End With
            ' strConn is shared, so it is opened just for this call and closed in Finally on both
            ' success and failure.
            strConn.Open()
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturn
            Case Is > 0
                isSave = True
            Case 0
                ' Do None
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intReturn, "")
        End Select

        Return isSave
    End Function
    ''' <summary>
    ''' Deletes one saved message by index. It reads the scalar result the same way as
    ''' lfnSaveMessage: above 0 is success, 0 is a silent failure, negative is reported.
    ''' </summary>
    Private Function lfnSaveMessageDelete(ByVal intMessageIdx As Integer) As Boolean
        Dim isDelete As Boolean = False
        Dim intReturn As Integer = 0

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_SmsMessage_DELETE"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SmsMessageIdx", SqlDbType.Int).Value = intMessageIdx
            End With
            strConn.Open()
            intReturn = cmdSQL.ExecuteScalar

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturn
            Case Is > 0
                isDelete = True
            Case 0
                ' Do None
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intReturn, "")
        End Select

        Return isDelete
    End Function
#End Region

    ''' <summary>
    ''' The flag hides the macro view option and the receiver division controls when the form is
    ''' used for non-members.
    ''' </summary>
    Public Sub New(ByVal MemberTF As Boolean)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        isMemberTF = MemberTF ' 회원여부
        rdoViewMacro.Visible = isMemberTF
        lblReceiver.Visible = isMemberTF
        cboReceive.Visible = isMemberTF
        txtReceiveInfo.Text = "0명"
    End Sub
    ''' <summary>
    ''' The receiver combo is filled and set from the saved setting before isFormLoadComplete is set
    ''' at the end. That way cboReceive_SelectedIndexChanged ignores these programmatic changes and
    ''' does not rewrite the setting.
    ''' </summary>
    Private Sub frmSmsPersonal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnSetComboSmsReceiverDiv(cboReceive)
        fnSetComboIdx(cboReceive, My.Settings.SMS_SENDER_RECEIVERDIV)
        ' The reservation defaults to the same time tomorrow.
        dtpReserveDate.Value = Now.AddDays(1)
        dtpReserveTime.Value = Now
        Dim strSenderNumber As String = My.Settings.SMS_SENDER_NUMBER.ToString()
        ' A saved sender number is used unless it is blank after trimming trailing spaces.
        ' Otherwise the formatted company phone number is used.
        If strSenderNumber.TrimEnd(" "c).Length > 0 Then
            txtSender.Text = My.Settings.SMS_SENDER_NUMBER
        Else
            txtSender.Text = fnFormatPhoneNumber(VAR_COMPANY_TEL)
        End If
        fnUpdateSymble()
        UpdateInfo_ReceiverCount()
        Call lfnUpdateList_SmsMessage(lvMessage)
        picMsgDiv.Image = My.Resources.SMS
        ' In non-member mode the list shrinks to sit beside txtMobile and uses checkboxes. In
        ' member mode it fills the area, shows icons, and the mobile input controls are hidden.
        If Not isMemberTF Then
            txtMobile.Focus()
            lvMember.Size = New Size(384, 168)
            lvMember.Location = New Point(224, 40)
            lvMember.CheckBoxes = True
            lvMember.SmallImageList = Nothing
        Else
            lvMember.Size = New Size(584, 224)
            lvMember.Location = New Point(16, 16)
            lblNonMember.Visible = False
            txtMobile.Visible = False
            chkDuplicateCheck.Visible = False
            lvMember.CheckBoxes = False
            lvMember.SmallImageList = imgList
        End If

        isFormLoadComplete = True
    End Sub
    ''' <summary>
    ''' Re-parses the typed numbers when focus leaves txtMobile and when the duplicate option is
    ''' toggled.
    ''' </summary>
    Private Sub txtMoblie_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobile.Leave, chkDuplicateCheck.CheckedChanged
        fnSetMoblie()
    End Sub
    ''' <summary>
    ''' Rebuilds lvMember from txtMobile, one item per line, blank lines included. A line is valid
    ''' when, after removing '-', spaces and '.', it is longer than 9 characters, starts with "01"
    ''' and is numeric. For example, "010-1234-5678" becomes "01012345678": valid, checked, bold,
    ''' with the raw digits in Tag. "02-123-4567" gives "021234567", which is shown unchecked with
    ''' an empty Tag.
    ''' </summary>
    Private Sub fnSetMoblie()
        Dim lvi As ListViewItem
        Dim strTemp As String
        Dim i As Integer
        Dim j As Integer

        Try
            lvMember.Items.Clear()
            ' Split gets a single Char here, the line feed, so with CR LF line ends every piece
            ' but the last still ends with its carriage return. The TrimEnd below removes it.
            For Each strTemp In txtMobile.Text.Split(vbLf)
                strTemp = strTemp.Replace("-", "").Replace(" ", "").Replace(".", "")
                strTemp = strTemp.TrimStart.TrimEnd
                If strTemp.Length > 9 AndAlso strTemp.Substring(0, 2) = "01" AndAlso IsNumeric(strTemp) Then
                    lvi = lvMember.Items.Add(fnFormatPhoneNumber(strTemp), 0)
                    lvi.Tag = strTemp
                    lvi.Checked = True
                    lvi.Font = New Font("굴림", 9, FontStyle.Bold)
                Else
                    lvi = lvMember.Items.Add(strTemp, 0)
                    lvi.Tag = ""
                    lvi.Checked = False
                    lvi.Font = New Font("굴림", 9, FontStyle.Regular)
                End If
                lvi = Nothing
            Next

            ' Later items with the same displayed text as an earlier valid item are unchecked, get
            ' an empty Tag and are struck out, so the first occurrence wins. Because a cleared
            ' duplicate's Tag becomes "", it is skipped as a source in later passes, and invalid
            ' lines never mark others.
            If chkDuplicateCheck.Checked Then
                '동일번호 중복 제거 체크 이벤트
                For i = 0 To (lvMember.Items.Count - 1)
                    If lvMember.Items.Item(i).Tag <> "" Then
                        For j = (i + 1) To (lvMember.Items.Count - 1)
                            Dim DupItem As ListViewItem = lvMember.Items.Item(j)

                            If lvMember.Items.Item(i).SubItems(0).Text = DupItem.SubItems(0).Text Then
                                DupItem.Checked = False
                                DupItem.Tag = ""
                                DupItem.Font = New Font("굴림", 9, FontStyle.Strikeout)
                            End If
                            DupItem = Nothing
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' The summary is refreshed even when parsing threw partway through.
            UpdateInfo_ReceiverCount()
        End Try

    End Sub
    ''' <summary>
    ''' The date and time pickers can be edited only while reserved sending is checked.
    ''' </summary>
    Private Sub chkReserveTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReserveTF.CheckedChanged
        dtpReserveDate.Enabled = chkReserveTF.Checked
        dtpReserveTime.Enabled = chkReserveTF.Checked
    End Sub
    ''' <summary>
    ''' Each panel's visibility simply follows its radio button.
    ''' </summary>
    Private Sub rdoViewSavedMessage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoViewMemberList.CheckedChanged, rdoViewSavedMessage.CheckedChanged
        pnlSavedMessage.Visible = rdoViewSavedMessage.Checked
        pnlMemberList.Visible = rdoViewMemberList.Checked
        pnlMacro.Visible = rdoViewMacro.Checked
    End Sub
    ''' <summary>
    ''' Replaces, not appends, the message with the selected saved text. That raises TextChanged,
    ''' which recounts the bytes.
    ''' </summary>
    Private Sub lvOpinion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMessage.SelectedIndexChanged
        If lvMessage.SelectedItems.Count = 0 Then Exit Sub

        Try
            txtMessage.Text = lvMessage.SelectedItems(0).SubItems(0).Text
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A symbol is appended only while the text is at most 79 bytes. A symbol that encodes to two
    ''' bytes can therefore push it to 81.
    ''' </summary>
    Private Sub lblSpChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lblClick As Label = CType(sender, Label)

        If System.Text.Encoding.Default.GetByteCount(txtMessage.Text) <= 79 Then
            txtMessage.Text += lblClick.Text
        End If
    End Sub
    Private Sub lblSpChar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lblClick As Label = CType(sender, Label)
        lblClick.ForeColor = Color.Red
    End Sub
    Private Sub lblSpChar_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lblClick As Label = CType(sender, Label)
        lblClick.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Recounts bytes on every edit and picks the message type. MMS keeps a limit of 2000.
    ''' Otherwise, with split unchecked, more than 80 bytes switches to the LMS icon with a 2000
    ''' limit, and 80 or fewer goes back to SMS. For example, 81 bytes shows "81 / 2000 Bytes".
    ''' While split is checked, the 160 limit set by its handler is kept.
    ''' </summary>
    Private Sub txtSMS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        Try
            Dim intLen As Integer = 0

            intLen = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)

            If isMMS Then
                intMaxLength = 2000
                chkSplitTF.Enabled = False
                picMsgDiv.Image = My.Resources.MMS
                chkMmsTF.Checked = True
            Else
                If Not chkSplitTF.Checked Then
                    If intLen > 80 Then
                        intMaxLength = 2000
                        chkSplitTF.Enabled = True
                        picMsgDiv.Image = My.Resources.LMS
                        ' chkMmsTF is also checked for long text without an image, so it marks any
                        ' long message, not only a picture message.
                        chkMmsTF.Checked = True
                    Else
                        intMaxLength = 80
                        chkSplitTF.Enabled = False
                        picMsgDiv.Image = My.Resources.SMS
                        chkMmsTF.Checked = False
                    End If
                End If
            End If
            txtSmsLength.Text = intLen.ToString() & " / " & intMaxLength & " Bytes"
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the chosen receiver division as the default for next time, but only after load and
    ''' only when something is selected.
    ''' </summary>
    Private Sub cboReceive_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboReceive.SelectedIndexChanged
        If Not isFormLoadComplete Then Exit Sub
        If cboReceive.SelectedIndex >= 0 Then My.Settings.SMS_SENDER_RECEIVERDIV = fnComboData(cboReceive)
    End Sub
    ''' <summary>
    ''' Checking split turns chkMmsTF off and sets a 160-byte limit with the SMS icon. Unchecking
    ''' lets Update_MMS_Status recompute the state. This also runs on duplicate-option changes, and
    ''' then it just reapplies whichever branch matches the current split state.
    ''' </summary>
    Private Sub chkSplitTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSplitTF.CheckedChanged, chkDuplicateCheck.CheckedChanged
        If chkSplitTF.Checked Then
            chkMmsTF.Checked = False
            picMsgDiv.Image = My.Resources.SMS
            Me.intMaxLength = 160
        Else
            Update_MMS_Status()
        End If
        Dim intLen As Integer = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
        txtSmsLength.Text = intLen.ToString() & " / " & intMaxLength & " Bytes"
    End Sub
    ''' <summary>
    ''' Checking the option clears split and sets 2000. Unchecking returns to 80 and removes the
    ''' message box's scroll bars. Either way the counter text is refreshed.
    ''' </summary>
    Private Sub chkMmsTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkMmsTF.Checked Then
            chkSplitTF.Checked = False
            intMaxLength = 2000
            Panel1.BackgroundImage = My.Resources.MMS
            Dim intLen As Integer = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
            txtSmsLength.Text = intLen.ToString() & " / " & intMaxLength & " Bytes"
        Else
            intMaxLength = 80
            txtMessage.ScrollBars = ScrollBars.None
            Panel1.BackgroundImage = My.Resources.SMS
            Dim intLen As Integer = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
            txtSmsLength.Text = intLen.ToString() & " / " & intMaxLength & " Bytes"
        End If
        txtMessage.Focus()

    End Sub
    ''' <summary>
    ''' Blocks any key except Backspace once the text is already at 160 bytes (2000 with chkMmsTF).
    ''' The text is measured before the key is added, so a two-byte character typed at 159 bytes can
    ''' still get through.
    ''' </summary>
    Private Sub txtMessage_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Dim intLen As Integer = 0

            intLen = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)

            If Not chkMmsTF.Checked Then
                If intLen >= 160 And e.KeyChar <> ControlChars.Back Then
                    e.Handled = True
                    Exit Sub
                End If
            Else
                If intLen >= 2000 And e.KeyChar <> ControlChars.Back Then e.Handled = True
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' MMS mode shrinks txtMessage to sit under the picture preview and shows imgMMS image
    ''' intMMSIdx. Otherwise the full-height box is restored, the picture and index are cleared, and
    ''' SMS or LMS is chosen with the same 80-byte threshold as TextChanged.
    ''' </summary>
    Private Sub Update_MMS_Status()
        If isMMS Then
            chkSplitTF.Enabled = False
            ' If split was checked, this raises chkSplitTF_CheckedChanged, which calls back into
            ' this method. Because isMMS is still True, it takes this same branch again.
            chkSplitTF.Checked = False
            intMaxLength = 2000
            txtMessage.Size = New Size(192, 104)
            txtMessage.Location = New Point(16, 176)
            picMMS.Visible = True
            picMMS.Image = imgMMS.Images(intMMSIdx)
            btnRefresh.Visible = True
            Dim intLen As Integer = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
            txtSmsLength.Text = intLen.ToString() & " / " & intMaxLength & " Bytes"
            picMsgDiv.Image = My.Resources.MMS
        Else
            chkSplitTF.Enabled = True
            txtMessage.Size = New Size(192, 240)
            txtMessage.Location = New Point(16, 40)
            picMMS.Visible = False
            picMMS.Image = Nothing
            intMMSIdx = -1
            btnRefresh.Visible = False

            Dim intLen As Integer = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
            If intLen > 80 Then
                intMaxLength = 2000
                picMsgDiv.Image = My.Resources.LMS
            Else
                intMaxLength = 80
                picMsgDiv.Image = My.Resources.SMS
            End If
            txtSmsLength.Text = intLen.ToString() & " / " & intMaxLength & " Bytes"
        End If
    End Sub
    ''' <summary>
    ''' After validation passes, the sender number is saved as the next default. Setting
    ''' DialogResult then closes the dialog when it was opened with ShowDialog.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lfnDataVelidate() = False Then Exit Sub

        Try
            My.Settings.SMS_SENDER_NUMBER = txtSender.Text
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Opens the charge form modally with argument 0.
    ''' </summary>
    Private Sub btnRecharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecharge_Old.Click
        Try
            Dim frmCfgSmsChargeReg As New frmCfgSmsChargeReg(0)
            frmCfgSmsChargeReg.ShowDialog()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the message with the text returned by the emoticon dialog when it is accepted.
    ''' </summary>
    Private Sub btnEmoticon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmoticon.Click
        Try
            Dim frmSmsEmoticon As New frmSmsEmoticon()
            If frmSmsEmoticon.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtMessage.Text = frmSmsEmoticon.GetSmsMessage()
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Update_MMS_Status runs after both OK and Cancel. On Cancel it just reapplies the current
    ''' state.
    ''' </summary>
    Private Sub btnMMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMMS.Click
        Try
            Dim frmmms As New frmMmsImage(Me.Icon)

            If frmmms.ShowDialog() = Windows.Forms.DialogResult.OK Then
                intMMSIdx = frmmms.GetIdx
                strImageFileName = frmmms.GetImageFileName
                isMMS = True
                chkMmsTF.Checked = True
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
        Update_MMS_Status()
    End Sub
    ''' <summary>
    ''' Index 0 is passed for a new saved message. The list is reloaded only when the insert reports
    ''' success.
    ''' </summary>
    Private Sub btnSaveCurrentMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCurrentMessage.Click
        Dim isValid As Boolean = fnValidTextBox(txtMessage, "메시지")

        If isValid = False Then Exit Sub

        If lfnSaveMessage(0, txtMessage.Text) Then
            mdCommonFunction.fnShowMsg("메시지가 저장되었습니다.", 2)
            fnAddWorking(Me.Text, WorkingLogDiv.Delete, "메시지 저장")
            lfnUpdateList_SmsMessage(lvMessage)
        End If
    End Sub
    ''' <summary>
    ''' Needs a selected saved message and a confirmation. The item's Tag, its SmsMessageIdx, is
    ''' converted from text to the Integer parameter.
    ''' </summary>
    Private Sub btnSaveMessageRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMessageRemove.Click
        If lvMessage.vcValidListSelect(DF.ValidListItem.Modify, "메시지") = False Then Exit Sub
        If mdCommonFunction.fnMessageBox(DF.MessageType.Delete, "") = False Then Exit Sub

        If lfnSaveMessageDelete(lvMessage.SelectedItems(0).Tag.ToString) Then
            mdCommonFunction.fnShowMsg("저장 메시지가 삭제되었습니다.", 2)
            fnAddWorking(Me.Text, WorkingLogDiv.Delete, "저장 메시지 삭제")
            lfnUpdateList_SmsMessage(lvMessage)
        End If
    End Sub

    Private Sub lvMacro_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMacro.DoubleClick
        '매크로 더블클릭
        If lvMacro.SelectedItems.Count = 0 Then Exit Sub
        ' SubItems(0) holds the macro name given to fnSetMacroAdd. It is appended at the end of
        ' the message, not at the caret.
        txtMessage.AppendText(lvMacro.SelectedItems(0).SubItems(0).Text)

    End Sub

    ''' <summary>
    ''' Leaves MMS mode. Update_MMS_Status then clears the picture, resets intMMSIdx and returns to
    ''' SMS or LMS.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        isMMS = False
        chkMmsTF.Checked = False
        Update_MMS_Status()

    End Sub

    Public Function fnGetReceivDiv() As String
        Return fnCodeCurrentCode(cboReceive)
    End Function
    Public Function fnGetSenderNumber() As String
        Return txtSender.Text
    End Function
    Public Function fnGetMsgText() As String
        Return txtMessage.Text
    End Function
    ''' <summary>
    ''' A reserved send returns the combined picker date and time with 0 seconds; otherwise it
    ''' returns the time of this call.
    ''' </summary>
    Public Function fnGetSendDate() As Date
        If chkReserveTF.Checked Then
            Return New Date(dtpReserveDate.Value.Year, dtpReserveDate.Value.Month, dtpReserveDate.Value.Day, dtpReserveTime.Value.Hour, dtpReserveTime.Value.Minute, 0)
        Else
            Return Now
        End If
    End Function
    Public Function fnGetSmsSplit() As Boolean
        Return chkSplitTF.Checked
    End Function

    Public ReadOnly Property GetFilePath() As String
        Get
            Return strImageFileName
        End Get
    End Property

    ''' <summary>
    ''' Adds one macro row, name first and sample data as a sub-item, for the macro view.
    ''' </summary>
    Public Sub fnSetMacroAdd(ByVal MacroName As String, ByVal SampleData As String)
        Try
            With lvMacro
                Dim lv As ListViewItem

                lv = .Items.Add(MacroName, 0)
                lv.SubItems.Add(SampleData)
                lv = Nothing
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one receiver as "name tel" text. No Tag is set here, unlike the items fnSetMoblie
    ''' builds.
    ''' </summary>
    Public Sub fnSetMemberAdd(ByVal inName As String, ByVal inTel As String)
        Try
            With lvMember
                Dim lv As ListViewItem

                lv = .Items.Add(inName & " " & inTel, 0)
                lv = Nothing
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub
End Class
