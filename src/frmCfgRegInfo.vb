' Fills a settings dialog from three sources: a company configuration row loaded by stored
' procedure, the user's saved settings, and the Windows Run registry key. After those, it
' refreshes the embedded company and user panels, the two VoIP lists, the cash receipt link status
' and the KSNET section. lfnUpdateInfo drives the whole sequence. The shared dtDataTable first
' holds the company configuration row and is then replaced by the cash receipt query, so the
' company fields must be copied out before fnUpdateList_FOR_CashReceipt runs.
Imports NControlLibrary3.DF

Partial Public Class frmCfgRegInfo
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' Runs two guarded blocks in order: the query first, then the control fill. The fill reads the
    ''' table that the query leaves behind.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        '화면 초기화
        Try
            Cursor = Cursors.WaitCursor
            '상태정보 읽어오기
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Cfg_SELECT"
            With cmdSQL.Parameters
                ' cmdSQL is shared, so parameters left from an earlier command are removed before
                ' the company key is added.
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            ' Fill appends rows, so the table is emptied first to keep rows from a previous load
            ' out of the result.
            dtDataTable.Clear()
            da.Fill(dtDataTable)
        Catch ex As Exception
            ' If the query fails, the table stays empty, and the second block then reports no
            ' result and closes the dialog.
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
        Try
            Dim strSubKey As String = "Software\\Microsoft\\Windows\\CurrentVersion\\Run"
            ' Opened read-only under LocalMachine. If this call throws, the outer Catch skips every
            ' local setting below.
            Dim regkey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strSubKey, False)

            chkAutoLogin.Checked = My.Settings.SET_LOGIN_AUTOLOGIN
            Try
                ' The check is ticked only when a value named by the program code exists and is
                ' not empty. If the key could not be opened, regkey is Nothing and this line
                ' throws, so the user sees the permission message instead.
                chkAutoStart.Checked = regkey.GetValue(VAR_DEF_ProgramCode, "").ToString <> ""
            Catch ex As Exception
                fnMessageBox(NControlLibrary3.DF.MessageType.PowerError, "실행 권한이 부족하여 시작 프로그램으로 설정을 가져오지 못하였습니다." & vbNewLine & "사용자 권한을 확인하세요.")
            End Try
            If regkey IsNot Nothing Then regkey.Close()

            txtAttendFingerDB.Text = VARS_DBCONNECT.VAR_FINGERDB_PATH
            '단말기 세팅
            fnSetComboIdx(cboRederPort, CStr(My.Settings.SET_CFG_ReaderPORT))
            fnSetComboIdx(cboBarcodePort, CStr(My.Settings.SET_CFG_BarcodePORT))
            ' Stored skin index 5 is rewritten as 8 and 6 as 7 before the combo is set. For
            ' example, "5" becomes "8" and the item matching "8" is selected. A setting that is
            ' not numeric makes CDbl throw, and every control after this point is skipped.
            If CDbl(My.Settings.SET_CFG_AttendManager_Skin_Idx) = 5 Then
                My.Settings.SET_CFG_AttendManager_Skin_Idx = CStr(8)
            End If
            If CDbl(My.Settings.SET_CFG_AttendManager_Skin_Idx) = 6 Then
                My.Settings.SET_CFG_AttendManager_Skin_Idx = CStr(7)
            End If
            fnSetComboIdx(cboAttendSkin, My.Settings.SET_CFG_AttendManager_Skin_Idx)
            fnSetComboIdx(cboAttendKeypad, My.Settings.SET_CFG_ReaderKeyPad)
            ' If the stored keypad value matches no item, the first entry is selected.
            If cboAttendKeypad.SelectedIndex = -1 Then cboAttendKeypad.SelectedIndex = 0
            chkAlwaysTOP.Checked = My.Settings.SET_CFG_AttendManager_Skin_TopMost
            chkCidUsePCTF.Checked = My.Settings.SET_CFG_CidPC
            chkStartMemberInfo.Checked = My.Settings.SET_CFG_START_MemberInfo
            chkStartAttend.Checked = My.Settings.SET_CFG_START_Attend
            chkJumin.Checked = My.Settings.SET_CFG_JUMINSHOW
            chkMainComTF.Checked = My.Settings.SET_CFG_AutoSendSms_MainPC
            chkAutoAbsent.Checked = My.Settings.SET_CFG_AutoAbsent
            '음원 세팅

            If My.Settings.SET_CFG_Attend_Sound.Length > 0 Then
                ' Each line of the setting holds a code, a sound path and a Boolean flag,
                ' separated by tabs. AA to AF fill the six path boxes and checks. AG sets only the
                ' seventh check. Other codes are ignored. A line with fewer than three fields
                ' throws and ends the whole fill.
                For Each strSoundLine As String In My.Settings.SET_CFG_Attend_Sound.Split(vbNewLine)
                    Select Case strSoundLine.Split(vbTab)(0)
                        Case "AA"
                            txtSound1.Text = strSoundLine.Split(vbTab)(1)
                            chkSoundUseTF1.Checked = strSoundLine.Split(vbTab)(2)
                        Case "AB"
                            txtSound2.Text = strSoundLine.Split(vbTab)(1)
                            chkSoundUseTF2.Checked = strSoundLine.Split(vbTab)(2)
                        Case "AC"
                            txtSound3.Text = strSoundLine.Split(vbTab)(1)
                            chkSoundUseTF3.Checked = strSoundLine.Split(vbTab)(2)
                        Case "AD"
                            txtSound4.Text = strSoundLine.Split(vbTab)(1)
                            chkSoundUseTF4.Checked = strSoundLine.Split(vbTab)(2)
                        Case "AE"
                            txtSound5.Text = strSoundLine.Split(vbTab)(1)
                            chkSoundUseTF5.Checked = strSoundLine.Split(vbTab)(2)
                        Case "AF"
                            txtSound6.Text = strSoundLine.Split(vbTab)(1)
                            chkSoundUseTF6.Checked = strSoundLine.Split(vbTab)(2)
                        Case "AG"
                            chkSoundUseTF7.Checked = strSoundLine.Split(vbTab)(2)
                    End Select
                Next
            Else
                ' With no saved sound list, the six defaults point into the sound folder under the
                ' startup path and are all enabled. The seventh check is left unchanged.
                txtSound1.Text = Application.StartupPath & "\sound\attend.wav"
                chkSoundUseTF1.Checked = True
                txtSound2.Text = Application.StartupPath & "\sound\late.wav"
                chkSoundUseTF2.Checked = True
                txtSound3.Text = Application.StartupPath & "\sound\home.wav"
                chkSoundUseTF3.Checked = True
                txtSound4.Text = Application.StartupPath & "\sound\birth.wav"
                chkSoundUseTF4.Checked = True
                txtSound5.Text = Application.StartupPath & "\sound\paydate.wav"
                chkSoundUseTF5.Checked = True
                txtSound6.Text = Application.StartupPath & "\sound\nonattend.wav"
                chkSoundUseTF6.Checked = True
            End If

            '배경정보 세팅
            If InStr(My.Settings.SET_CFG_Background.ToUpper, "\BACKGROUND\BACKGROUND.JPG") > 0 Then
                rdoBackgroundBasic.Checked = True
            ElseIf My.Settings.SET_CFG_Background.Length = 0 Then
                rdoBackgroundNothing.Checked = True
            Else
                txtBackground.Text = My.Settings.SET_CFG_Background
                rdoBackgroundUser.Checked = True
            End If

            If dtDataTable.Rows.Count > 0 Then
                ' Each row overwrites the same controls, so with several rows the last one wins.
                For Each dr As DataRow In dtDataTable.Rows
                    txtAttendMoto.Text = dr.Item("CompanyMoto").ToString
                    txtAttendAttend.Text = dr.Item("AttendNotifyAttend").ToString
                    txtAttendAttendLate.Text = dr.Item("AttendNotifyLate").ToString
                    txtAttendHome.Text = dr.Item("AttendNotifyHome").ToString
                    txtBirth.Text = dr.Item("AttendNotifyBirth").ToString
                    txtPayday.Text = dr.Item("AttendNotifyPayday").ToString
                    ' These columns are assigned straight to NumericUpDown values. A value outside
                    ' a control's Minimum and Maximum throws and ends the fill.
                    nudAbsentLimit.Value = dr.Item("AbsentAlramMinite")
                    nudLateLimit.Value = dr.Item("LateAlramMinite")
                    nudEarlyLimit.Value = dr.Item("EarlyAlramMinite")
                    nudHomeLimite.Value = dr.Item("HomeLimite")
                    rdoAttendCheckClass.Checked = dr.Item("AttendCheckClassTF")
                    ' The member option is always the opposite of the class option taken from the
                    ' same column.
                    rdoAttendCheckMember.Checked = Not dr.Item("AttendCheckClassTF")

                    ' These columns are assigned without ToString, so a DBNull here fails the
                    ' conversion and goes to the Catch below.
                    txtCompanyTitle.Text = dr.Item("CompanyTitle")
                    txtCompanyName.Text = dr.Item("CompanyName")
                    txtCompanyNum.Text = dr.Item("CompanyNumber")
                    txtCompanyCondition.Text = dr.Item("Condition")
                    txtCompanyItem.Text = dr.Item("Item")
                    txtCompanyAddress.Text = dr.Item("CompanyAddress")
                Next
            Else
                ' With no configuration row, the command name and intIdx are reported and the
                ' dialog is closed.
                fnErrorReport(Text, cmdSQL.CommandText, CStr(intIdx), "결과 없음")
                Close()
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

        ' These refreshes sit outside both Try blocks, so they run even when loading above failed.
        UcCompanyInfo1.fnUpdateInfo(VAR_COMPANY_KEY)
        UcUserInfo1.fnUpdateInfo(VAR_USER_Idx)
        fnUpdateList_FOR_VoipList(lvCidVoIp_SS, "SS")
        fnUpdateList_FOR_VoipList(lvCidVoIp_LG, "LG")
        fnUpdateList_FOR_CashReceipt()
        sbUpdate_KSNET()
    End Sub
    ''' <summary>
    ''' Shows the cash receipt link details and a coloured status: blue when the link is valid, red
    ''' otherwise.
    ''' </summary>
    Private Sub fnUpdateList_FOR_CashReceipt()
        Dim dr As DataRow
        Try
            ' This replaces the shared dtDataTable, which until now held the company configuration
            ' row.
            dtDataTable = fnGetExecProcSELECT("SP_COMPANY_CASHRECEIPT_SELECT", New System.Data.SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY))
            If dtDataTable.Rows.Count > 0 Then
                For Each dr In dtDataTable.Rows
                    txtDacomID.Text = dr.Item("DacomID").ToString
                    txtDacomTitle.Text = dr.Item("CompanyTitle").ToString
                    txtDacomName.Text = dr.Item("CompanyName").ToString
                    txtDacomBNum.Text = dr.Item("BusinessNum").ToString
                    txtDacomDate.Text = dr.Item("RegDate").ToString
                    ' The status is written only when an ID is present. A row with an empty ID
                    ' leaves the status box as it was.
                    If dr.Item("DacomID").ToString.Length > 0 Then
                        If dr.Item("ValidTF") Then
                            txtDacomStatus.Text = "정상 연동중"
                            txtDacomStatus.ForeColor = Color.Blue
                        Else
                            txtDacomStatus.Text = "연동 해지 또는 연동 신청중"
                            txtDacomStatus.ForeColor = Color.Red
                        End If
                    End If
                Next
            Else
                ' When the company has no cash receipt row at all, the status shows as not linked,
                ' in red.
                txtDacomStatus.Text = "미연동"
                txtDacomStatus.ForeColor = Color.Red
            End If
        Catch ex As Exception
            fnErrorReport(Text, ex)
        End Try
    End Sub
End Class
