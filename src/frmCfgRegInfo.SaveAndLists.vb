' Maintains the company configuration screen by loading, validating and saving settings. The VoIP
' routine fills a list view with one provider's phone numbers from a stored procedure. The KSNET
' loader combines values from the local My.Settings store with a company row from the database.
' The save routine writes the controls back to My.Settings, to the machine's Windows Run key and
' to two stored procedures, and a separate routine deletes one VoIP entry. The database routines
' share the form's cmdSQL, strConn, dr and dtDataTable fields, so each one clears the parameters
' and opens and closes the connection itself, and they must not run at the same time.
#Region " Imports "

Imports System.Data.SqlClient
Imports NControlLibrary3
Imports NControlLibrary3.VistaControls

#End Region '----------------------------------------------------------------------------------------------------------------------------------------------------

Partial Public Class frmCfgRegInfo
    Inherits frm1ShowDialogParent

#Region " Procedure Level "

#Region " 디비 수정 Code "

    ''' <summary>
    ''' Rebuilds lvListItem from scratch with the numbers for one provider code, so calling it again
    ''' replaces the list instead of appending to it.
    ''' </summary>
    Private Sub fnUpdateList_FOR_VoipList(ByVal lvListItem As VistaList, ByVal strServiceProvider As String)

        Dim intRowIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try

            lvListItem.BeginUpdate()
            ' BeginUpdate is paired with EndUpdate in Finally, so the list always repaints even
            ' when the query or a row fails.
            lvListItem.Items.Clear()

            Me.dtDataTable = fnGetExecProcSELECT("SP_Company_Cfg_Voip_SELECT_FOR_List",
                                                 New SqlParameter() {New SqlParameter("@CompanyKey", VAR_COMPANY_KEY),
                                                                     New SqlParameter("@ServiceProvider", strServiceProvider)})

            If dtDataTable.Rows.Count > 0 Then

                Dim intImageIndex As Integer = 0
                Dim dr As DataRow

                For Each dr In dtDataTable.Rows

                    ' The icon follows the provider code: "SS" uses image 0 and "LG" uses image 1;
                    ' any other code keeps the starting value 0.
                    Select Case strServiceProvider
                        Case "SS"
                            intImageIndex = 0 '이미지인덱스
                        Case "LG"
                            intImageIndex = 1 '이미지인덱스
                    End Select

                    With lvListItem.Items.Add(DF.fnFormatPhoneNumber(dr("PhoneNumber")), intImageIndex)

                        .UseItemStyleForSubItems = False
                        ' The tag keeps the row's VoipIdx key and the unformatted number, because
                        ' the item text only holds the display-formatted number.
                        .Tag = New CodeItems(dr("VoipIdx"), dr("PhoneNumber"), "")

                        ' Only LG rows get a second column, and only when the original number
                        ' differs from the phone number; for example, PhoneNumber 0701234 with
                        ' OriginalNumber 021234 shows both, while equal values leave the column
                        ' empty.
                        If strServiceProvider = "LG" AndAlso dr("PhoneNumber") <> dr("OriginalNumber") Then
                            .SubItems.Add(DF.fnFormatPhoneNumber(dr("OriginalNumber")))
                        End If

                    End With 'exit with

                Next

            End If '//

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try '예외처리 종료
    End Sub

    ''' <summary>
    ''' Fills the KSNET controls without changing the database. The model, ports, speeds and the use
    ''' flags come from My.Settings on this PC, while the message, credit-check type, academy/card
    ''' flags and cash-receipt type come from the company row.
    ''' </summary>
    Private Sub sbUpdate_KSNET()

        Try

            Me.Cursor = Cursors.WaitCursor

            strConn.Open() 'db연결
            '----------------------------------------------------------------------
            With cmdSQL

                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_KSNET_SELECT"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                End With

                ' The reader is stored in the shared dr field, so Finally can close it before the
                ' connection whatever happens in between.
                dr = .ExecuteReader()

                If dr.HasRows Then

                    ' Every row overwrites the same controls, so if the procedure returns several
                    ' rows, the last one wins; with no rows, the controls keep their current
                    ' values.
                    While dr.Read()

                        chkKsNetUseTF.Checked = My.Settings.VARS_KSNET_USE_TF
                        If My.Settings.VARS_KSNET_MODEL Then
                            rdoKsNet_9050.Checked = True
                        Else
                            rdoKsNet_9050.Checked = False
                        End If
                        DF.fnSetComboIdx(cboKsNetPort, My.Settings.VARS_KSNET_PORT)
                        ' If no item is selected after matching the saved port, the first item is
                        ' chosen so the combo never stays empty.
                        If cboKsNetPort.SelectedIndex = -1 Then cboKsNetPort.SelectedIndex = 0
                        cboKsNetSpeed.Text = My.Settings.VARS_KSNET_SPEED
                        txtKeNetMessage.Text = dr("KsNetMessage")
                        ' Any code other than A, B or C leaves the credit-check radio buttons as
                        ' they were.
                        Select Case dr("CreditCheck").ToString()
                            Case "A"
                                rodCreditCheckA.Checked = True
                            Case "B"
                                rodCreditCheckB.Checked = True
                            Case "C"
                                rodCreditCheckC.Checked = True
                        End Select
                        chkForAcademyTF.Checked = dr("ForAcademyTF")
                        chkForCardTF.Checked = dr("ForCardTF")
                        chkDongleUseTF.Checked = My.Settings.VARS_KSNET_DONGLE_USE_TF
                        DF.fnSetComboIdx(cboDonglePort, My.Settings.VARS_KSNET_DONGLE_PORT)
                        If cboDonglePort.SelectedIndex = -1 Then cboDonglePort.SelectedIndex = 0
                        cboDongleSpeed.Text = My.Settings.VARS_KSNET_DONGLE_SPEED
                        rdoCashReceiptTypeTrue.Checked = dr("CashReceiptTypeTF")
                        ' The two radio buttons are set from the same bit, so exactly one of them
                        ' ends up checked.
                        rdoCashReceiptTypeFalse.Checked = Not (dr("CashReceiptTypeTF"))

                    End While

                End If

            End With

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            If dr IsNot Nothing Then dr.Close()
            strConn.Close()
        End Try '예외처리 종료
    End Sub

#End Region


#End Region '----------------------------------------------------------------------------------------------------------------------------------------------------

#Region " Function "

    ''' <summary>
    ''' Saves the form and returns True only when SP_Company_Cfg_UPDATE reports a positive scalar.
    ''' The registry step, the local settings and the KSNET procedure run regardless of that result,
    ''' and a failure in the KSNET call does not change the return value.
    ''' </summary>
    Private Function lfnSave() As Boolean

        Dim blnResult As Boolean = False
        Dim intResult As Int32 = 0
        Dim strMsgResult As String = String.Empty

        Try

            Me.Cursor = Cursors.WaitCursor


            Dim lRegKey As Microsoft.Win32.RegistryKey = Nothing
            Try
                Dim sPath As String

                sPath = "Software\\Microsoft\\Windows\\CurrentVersion\\Run"

                ' Writing to HKLM needs a writable handle; an access failure here, or a missing
                ' key, lands in the outer Catch and is reported without stopping the rest of the
                ' save.
                lRegKey = My.Computer.Registry.LocalMachine.OpenSubKey(sPath, True)

                '2020/01/08 재부팅 체크 추가
                If chkAutoStart.Checked Then
                    Try
                        ' The value is named after the program code and holds the running
                        ' executable's path, which makes Windows start the program at logon.
                        lRegKey.SetValue(VAR_DEF_ProgramCode, Application.ExecutablePath)
                    Catch ex As Exception
                        Call fnMessageBox(DF.MessageType.Warning, "실행 권한이 부족하여 시작 프로그램으로 설정하지 못하였습니다." & vbCrLf &
                                          "사용자 권한을 확인하세요.")
                        Call FUNC_REPORT.fnErrorReport(Me.Text, ex, "시작설정(사용)")
                    End Try
                Else
                    ' When auto-start is off, three possible value names are removed:
                    ' "StartProject", the literal text "VAR_DEF_ProgramCode", and the name held in
                    ' the VAR_DEF_ProgramCode variable. Each block checks first, because
                    ' DeleteValue without False throws when the name is absent.
                    If Not lRegKey.GetValue("StartProject") Is Nothing Then
                        Try
                            lRegKey.DeleteValue("StartProject")
                            lRegKey.DeleteValue("VAR_DEF_ProgramCode", False)
                            lRegKey.DeleteValue(VAR_DEF_ProgramCode, False)
                        Catch ex As Exception
                            Call fnMessageBox(DF.MessageType.Warning, "실행 권한이 부족하여 시작 프로그램으로 설정하지 못하였습니다." & vbCrLf &
                                              "사용자 권한을 확인하세요.")
                            Call FUNC_REPORT.fnErrorReport(Me.Text, ex, "시작설정(미사용)")
                        End Try
                    End If
                    If Not lRegKey.GetValue("VAR_DEF_ProgramCode") Is Nothing Then
                        Try
                            ' Errors in these two later blocks are ignored, so a failed removal
                            ' there shows no message.
                            lRegKey.DeleteValue("VAR_DEF_ProgramCode")
                            lRegKey.DeleteValue(VAR_DEF_ProgramCode)
                        Catch ex As Exception
                        End Try
                    End If
                    If Not lRegKey.GetValue(VAR_DEF_ProgramCode) Is Nothing Then
                        Try
                            lRegKey.DeleteValue(VAR_DEF_ProgramCode)
                        Catch ex As Exception
                        End Try
                    End If
                End If

            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            Finally
                ' The key is closed in Finally so the handle is released even when a registry call
                ' throws.
                If lRegKey IsNot Nothing Then lRegKey.Close()
            End Try

            ' The fingerprint DB path is kept both in the shared runtime variable and in
            ' My.Settings, so it takes effect now and after a restart.
            VARS_DBCONNECT.VAR_FINGERDB_PATH = txtAttendFingerDB.Text
            My.Settings.SET_CFG_Attend_FngerDB_Path = VARS_DBCONNECT.VAR_FINGERDB_PATH

            My.Settings.SET_LOGIN_AUTOLOGIN = chkAutoLogin.Checked ' Boolean
            My.Settings.SET_CFG_ReaderPORT = DF.fnComboData(cboRederPort) ' Integer
            My.Settings.SET_CFG_BarcodePORT = DF.fnComboData(cboBarcodePort) ' Integer
            My.Settings.SET_CFG_AttendManager_Skin_Idx = DF.fnComboData(cboAttendSkin) ' String
            My.Settings.SET_CFG_START_MemberInfo = chkStartMemberInfo.Checked
            My.Settings.SET_CFG_START_Attend = chkStartAttend.Checked
            My.Settings.SET_CFG_ReaderKeyPad = DF.fnComboData(cboAttendKeypad)
            My.Settings.SET_CFG_AttendManager_Skin_TopMost = chkAlwaysTOP.Checked
            My.Settings.SET_CFG_JUMINSHOW = chkJumin.Checked
            My.Settings.SET_CFG_AutoSendSms_MainPC = chkMainComTF.Checked '2016-04-03
            My.Settings.SET_CFG_AutoAbsent = chkAutoAbsent.Checked

            With My.Settings

                ' The sound settings form one string of seven records, each
                ' "code<TAB>file<TAB>flag" ending in CR. For example, text "a.wav" with its box
                ' checked gives "AA<TAB>a.wav<TAB>True<CR>". The seventh record always uses the
                ' fixed file fingerup.wav.
                .SET_CFG_Attend_Sound = "AA" & vbTab & txtSound1.Text & vbTab & chkSoundUseTF1.Checked & vbCr
                .SET_CFG_Attend_Sound &= "AB" & vbTab & txtSound2.Text & vbTab & chkSoundUseTF2.Checked & vbCr
                .SET_CFG_Attend_Sound &= "AC" & vbTab & txtSound3.Text & vbTab & chkSoundUseTF3.Checked & vbCr
                .SET_CFG_Attend_Sound &= "AD" & vbTab & txtSound4.Text & vbTab & chkSoundUseTF4.Checked & vbCr
                .SET_CFG_Attend_Sound &= "AE" & vbTab & txtSound5.Text & vbTab & chkSoundUseTF5.Checked & vbCr
                .SET_CFG_Attend_Sound &= "AF" & vbTab & txtSound6.Text & vbTab & chkSoundUseTF6.Checked & vbCr
                .SET_CFG_Attend_Sound &= "AG" & vbTab & "fingerup.wav" & vbTab & chkSoundUseTF7.Checked & vbCr

            End With

            My.Settings.SET_CFG_CidPC = chkCidUsePCTF.Checked '발신자 번호 표시

            My.Settings.VARS_KSNET_USE_TF = chkKsNetUseTF.Checked

            My.Settings.VARS_KSNET_MODEL = rdoKsNet_9050.Checked


            ' IIf evaluates both branches, so fnCodeCurrentCode runs even when KSNET is off; the
            ' stored port is then 0.
            My.Settings.VARS_KSNET_PORT = IIf(chkKsNetUseTF.Checked, DF.fnCodeCurrentCode(cboKsNetPort), 0)
            My.Settings.VARS_KSNET_SPEED = cboKsNetSpeed.Text

            FUNC_KSNET.VARS_KSNET_MESSAGE = txtKeNetMessage.Text

            ' The credit-check type is only assigned when one of the three buttons is checked;
            ' otherwise the previous value stays.
            If rodCreditCheckA.Checked Then
                FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = "A"
            ElseIf rodCreditCheckB.Checked Then
                FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = "B"
            ElseIf rodCreditCheckC.Checked Then
                FUNC_KSNET.VARS_KSNET_CREDITCHECK_TYPE = "C"
            End If

            FUNC_KSNET.VARS_KSNET_FOR_ACADEMY_TF = chkForAcademyTF.Checked
            FUNC_KSNET.VARS_KSNET_FOR_CARD_TF = chkForCardTF.Checked

            My.Settings.VARS_KSNET_DONGLE_USE_TF = chkDongleUseTF.Checked
            My.Settings.VARS_KSNET_DONGLE_PORT = IIf(chkDongleUseTF.Checked, DF.fnCodeCurrentCode(cboDonglePort), 0)
            My.Settings.VARS_KSNET_DONGLE_SPEED = cboDongleSpeed.Text

            ' The cash-receipt flag is True only when its radio is checked and its panel is
            ' enabled, whereas the database call below sends the radio state alone.
            FUNC_KSNET.VARS_KSNET_CASHRECEIPT_TYPE = (rdoCashReceiptTypeTrue.Checked AndAlso pnlCashReceiptType.Enabled)

            ' A user background is kept only when a path was typed, so an empty box leaves the old
            ' setting; "none" stores an empty string, and the remaining choice points to
            ' Background\background.jpg under the program folder.
            If rdoBackgroundUser.Checked Then
                Try
                    If txtBackground.Text.Length > 0 Then
                        My.Settings.SET_CFG_Background = txtBackground.Text
                    End If

                Catch ex As Exception
                    Call FUNC_REPORT.fnErrorReport(Me.Text & "배경사진저장", ex)
                End Try
            Else
                If rdoBackgroundNothing.Checked Then
                    My.Settings.SET_CFG_Background = ""
                Else
                    My.Settings.SET_CFG_Background = My.Application.Info.DirectoryPath & "\Background\background.jpg"
                End If
            End If

            ' Everything set above stays in memory until Save writes it to the user settings file.
            My.Settings.Save()

            '----------------------------------------------------------------------

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Cfg_UPDATE"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY

                    ' The NumericUpDown values are decimals and are sent to Int parameters.
                    .Add("@AbsentAlramMinite", SqlDbType.Int).Value = nudAbsentLimit.Value
                    .Add("@LateAlramMinite", SqlDbType.Int).Value = nudLateLimit.Value
                    .Add("@EarlyAlramMinite", SqlDbType.Int).Value = nudEarlyLimit.Value
                    .Add("@HomeLimite", SqlDbType.Int).Value = nudHomeLimite.Value
                    .Add("@CompanyMoto", SqlDbType.VarChar).Value = txtAttendMoto.Text
                    .Add("@AttendNotifyAttend", SqlDbType.VarChar).Value = txtAttendAttend.Text
                    .Add("@AttendNotifyLate", SqlDbType.VarChar).Value = txtAttendAttendLate.Text
                    .Add("@AttendNotifyHome", SqlDbType.VarChar).Value = txtAttendHome.Text
                    .Add("@AttendNotifyEarly", SqlDbType.VarChar).Value = txtAttendHome.Text
                    .Add("@AttendNotifyBirth", SqlDbType.VarChar).Value = txtBirth.Text
                    .Add("@AttendNotifyPayday", SqlDbType.VarChar).Value = txtPayday.Text
                    .Add("@AttendCheckClassTF", SqlDbType.Bit).Value = rdoAttendCheckClass.Checked

                End With 'end with

                strConn.Open()
                ' The procedure's scalar result decides the outcome below; if this call throws,
                ' intResult stays 0 and the method returns False.
                intResult = .ExecuteScalar()

            End With '//

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' Runs in its own Try, so the KSNET row is written even when the configuration update
        ' failed.
        Try
            strMsgResult = String.Empty

            ' The model is stored as a name: "KSNET9050" when the 9050 radio is checked, otherwise
            ' an empty string.
            If rdoKsNet_9050.Checked Then
                strMsgResult = "KSNET9050"
            Else
                strMsgResult = String.Empty
            End If
            With cmdSQL

                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_KSNET_INSERT_UPDATE"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@KsNetName", SqlDbType.VarChar).Value = strMsgResult
                    .Add("@KsNetUseTF", SqlDbType.Bit).Value = chkKsNetUseTF.Checked
                    .Add("@KsNetPort", SqlDbType.Int).Value = IIf(chkKsNetUseTF.Checked, DF.fnCodeCurrentCode(cboKsNetPort), 0)
                    ' Speed text is converted to Int when the command runs; non-numeric text
                    ' raises an error that is reported by the Catch.
                    .Add("@KsNetSpeed", SqlDbType.Int).Value = cboKsNetSpeed.Text

                    .Add("@KsNetMessage", SqlDbType.VarChar).Value = txtKeNetMessage.Text

                    ' @CreditCheck is added only when one of the three buttons is checked, so with
                    ' none checked the procedure receives no such parameter.
                    If rodCreditCheckA.Checked Then
                        .Add("@CreditCheck", SqlDbType.Char).Value = "A"
                    ElseIf rodCreditCheckB.Checked Then
                        .Add("@CreditCheck", SqlDbType.Char).Value = "B"
                    ElseIf rodCreditCheckC.Checked Then
                        .Add("@CreditCheck", SqlDbType.Char).Value = "C"
                    End If

                    .Add("@ForAcademyTF", SqlDbType.Bit).Value = chkForAcademyTF.Checked
                    '2020.06.03 ForCardTF 추가
                    .Add("@ForCardTF", SqlDbType.Bit).Value = chkForCardTF.Checked

                    .Add("@DongleUseTF", SqlDbType.Bit).Value = chkDongleUseTF.Checked
                    .Add("@DonglePort", SqlDbType.Int).Value = IIf(chkDongleUseTF.Checked, DF.fnCodeCurrentCode(cboDonglePort), 0)
                    .Add("@DongleSpeed", SqlDbType.Int).Value = cboDongleSpeed.Text
                    .Add("@CashReceiptTypeTF", SqlDbType.Bit).Value = rdoCashReceiptTypeTrue.Checked

                End With 'end with

                strConn.Open()
                .ExecuteNonQuery()

            End With '//

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' A positive result marks success and copies the class-check choice into the shared
        ' runtime flag. Zero is a silent failure, and a negative code is reported along with the
        ' procedure name.
        Select Case intResult
            Case Is > 0
                blnResult = True
                VARS_ATTEND_CHECK_CLASS_TF = rdoAttendCheckClass.Checked

            Case 0
            Case Else
                Call FUNC_REPORT.fnErrorReport(Me.Text, "SP_Company_Cfg_UPDATE", intResult, "")
        End Select

        Return blnResult
    End Function

    ''' <summary>
    ''' Checks the controls in order and stops at the first problem after its message is shown, so
    ''' only one warning appears per call.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim blnResult As Boolean = True

        blnResult = DF.fnValidTextBox(txtAttendMoto, "원훈") : If Not blnResult Then Return False

        ' Each port is checked twice: once through the helper and once directly on SelectedIndex,
        ' which also focuses the combo.
        If DF.fnValidComboBox(cboRederPort, "[출입설정]-[RF Card 포트]를 선택하세요.") = False Then Return False
        If cboRederPort.SelectedIndex < 0 Then Call fnMessageBox(DF.MessageType.Warning, "[출입설정]-[RF Card 포트]를 선택하세요.") : Call cboRederPort.Focus() : Return False

        If DF.fnValidComboBox(cboBarcodePort, "[출입설정]-[Barcode 포트]를 선택하세요.") = False Then Return False
        If cboBarcodePort.SelectedIndex < 0 Then Call fnMessageBox(DF.MessageType.Warning, "[출입설정]-[Barcode 포트]를 선택하세요.") : Call cboBarcodePort.Focus() : Return False

        ' The same port for the reader and the barcode is refused only when the reader port is
        ' above 0. For example, 3 and 3 is rejected, but 0 and 0 passes.
        If DF.fnComboData(cboRederPort) > 0 AndAlso DF.fnComboData(cboRederPort) = DF.fnComboData(cboBarcodePort) Then
            Call fnMessageBox(DF.MessageType.Warning, "RF리더기 포트와 바코드 포트를 다르게 설정해 주세요.")
            Return False
        End If
        If cboAttendSkin.SelectedIndex < 0 Then Call fnMessageBox(DF.MessageType.Warning, "[스킨설정]-[스킨]을 선택하세요.") : Call cboAttendSkin.Focus() : Return False

        Return blnResult
    End Function

    ''' <summary>
    ''' Deletes one VoIP entry for the current company by its index and returns True only when the
    ''' procedure's scalar is positive.
    ''' </summary>
    Private Function fnDelete_CidPhone(ByVal intIdx As Integer) As Boolean

        Dim blnResult As Boolean = False
        Dim intResult As Int32 = 0

        Try
            With cmdSQL

                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Cfg_Voip_DELETE"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.Char).Value = VAR_COMPANY_KEY
                    .Add("@VoipIdx", SqlDbType.Int).Value = intIdx
                End With

                strConn.Open()
                ' If the call throws, intResult stays 0, so the method returns False without a
                ' second report.
                intResult = .ExecuteScalar()

            End With
        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        Select Case intResult
            Case Is > 0
                blnResult = True

            Case 0

            Case Else
                ' The command text is still set to the delete procedure here, so the report names
                ' the failed procedure along with the negative code.
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intResult, "")
        End Select

        Return blnResult
    End Function

#End Region '----------------------------------------------------------------------------------------------------------------------------------------------------

End Class 'end class
