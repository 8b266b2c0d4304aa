' Event handlers for a modal settings dialog. On load, every settings page is stacked at one
' point, and the port, speed, skin and keypad combos are filled. Then the first menu item is
' selected and lfnUpdateInfo loads the current values. Choosing a menu item shows only the page
' whose name matches that item's Tag. Check boxes and radio buttons enable the inputs that depend
' on them, file dialogs fill path boxes, and previews load images from bytes in memory. OK
' validates first, then runs three saves. The dialog result is set to OK only when all three saves
' succeed.
Imports NControlLibrary3

Partial Public Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    ''' <summary>
    ''' Declared WithEvents so that lvMenu_SelectedIndexChanged can handle it. Each item's Tag is
    ''' the string that names the settings page it shows.
    ''' </summary>
    Public WithEvents lvMenu As System.Windows.Forms.ListView

    ''' <summary>
    ''' Every page gets the same Location (160, 8), so the pages overlap.
    ''' lvMenu_SelectedIndexChanged then makes exactly one of them visible at a time.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '회사 정보.
            UcCompanyInfo1.Location = New Point(160, 8)
            UcUserInfo1.Location = New Point(160, 8)

            '출입
            pnAttend.Location = New Point(160, 8)
            '출입시간관리
            pnAttendTime.Location = New Point(160, 8)

            '설정
            pnCfg.Location = New Point(160, 8)
            '발신번호표시
            pnCid.Location = New Point(160, 8)
            '출입사운드
            pnAttendSound.Location = New Point(160, 8)
            '출입스킨
            pnlAttendSkin.Location = New Point(160, 8)

            '화면 설정
            pnBankground.Location = New Point(160, 8)

            '영수증 출력
            pnlCashReceipt.Location = New Point(160, 8)
            '업체환경
            pnlConfigCompany.Location = New Point(160, 8)
            '결제
            pnlKsNet.Location = New Point(160, 8)

            ' The fixed size is set before fnScaleClientSize(Me), so that call starts from this
            ' size rather than the designer size.
            Me.Size = New Size(958, 544)
            fnScaleClientSize(Me)

            '포트목록을 설정합니다.
            DF.fnSetComboSerialPort(cboRederPort)
            DF.fnSetComboSerialPort(cboBarcodePort)
            DF.fnSetComboSerialPort(cboKsNetPort, False)
            DF.fnSetComboSerialPort(cboDonglePort, False)
            '속도 강제 설정.
            cboKsNetSpeed.Items.Add("9600")
            cboKsNetSpeed.Items.Add("38400")
            ' Index 0 makes 9600 the starting choice in both speed combos. The only items are
            ' "9600" and "38400".
            cboKsNetSpeed.SelectedIndex = 0
            cboDongleSpeed.Items.Add("9600")
            cboDongleSpeed.Items.Add("38400")
            cboDongleSpeed.SelectedIndex = 0
            '출입스킨 설정.
            Call fnSetComboAttendSkin(cboAttendSkin)
            ' The skin and keypad combos are filled here, before lfnUpdateInfo runs below, so
            ' their items already exist when the stored values are loaded.
            Call fnSetComboAttendKeypad(cboAttendKeypad)

            ' WorkingArea is the primary screen minus taskbars and docked bars. On a 1920×1080
            ' screen with a 40‑pixel taskbar, the text reads 1920×1040.
            txtCurrentResolution.Text = "*현재 사용중인 모니터의 해상도는 " & _
                                                                Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width & _
                                                                "×" & _
                                                               Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height & _
                                                                "입니다."

            '첫번째 메뉴를 선택합니다.
            lvMenu.Items(0).Selected = True

            '정보를 세팅합니다.
            Call lfnUpdateInfo()

            ' The flag is set only after lfnUpdateInfo has loaded the values, so CheckedChanged
            ' events raised during loading skip the warning in
            ' rdoAttendCheckMember_CheckedChanged. If loading throws, this line is never reached
            ' and the warning stays off.
            isFormLoadComplete = True
        Catch ex As Exception
            ' Any failure while loading is reported, and the remaining load steps are skipped.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it becomes unchecked, so
    ''' picking either choice in its group after load shows the warning.
    ''' </summary>
    Private Sub rdoAttendCheckMember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAttendCheckMember.CheckedChanged
        If isFormLoadComplete = False Then : Exit Sub : End If
        Call fnMessageBox(DF.MessageType.Info, "출입 체크 기준을 변경하면 규정 출입시간이 초기화되니 신중히 선택하시기 바랍니다.")
    End Sub

    Private Sub cboAttendSkin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAttendSkin.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected. In that case the combo has no data to
        ' read.
        If cboAttendSkin.SelectedIndex < 0 Then : Exit Sub : End If

        Try
            ' The skin combo carries extra data per item. Its second column fills the size box,
            ' and its third is a file name under the skin folder. For example, StartupPath C:\App
            ' and file a.png give C:\App\skin\a.png.
            txtSkinSize.Text = DF.fnComboData2(cboAttendSkin)
            Dim SkinFilePath As String = Application.StartupPath & "\skin\" & DF.fnComboData3(cboAttendSkin)
            ' The file is read into a byte array and decoded from a MemoryStream, so the image
            ' does not keep a stream open on the skin file.
            If System.IO.File.Exists(SkinFilePath) = True Then
                txtSkinFileNotFound.Visible = False
                picSkin.Visible = True
                ' Read through IO, as the background preview is (Mono's GDI+ does not map \ paths).
                picSkin.BackgroundImage = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(SkinFilePath)))
            Else
                ' When the file is missing, the preview is hidden and the full expected path is
                ' shown instead.
                txtSkinFileNotFound.Text = "이 스킨의 파일을 찾을 수 없습니다." & vbCrLf & "(" & SkinFilePath & ")"
                txtSkinFileNotFound.Visible = True
                picSkin.Visible = False
            End If
        Catch ex As Exception
            ' A file that exists but cannot be decoded as an image lands here and is reported.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    ''' <summary>
    ''' ListView raises this event once when the old item is deselected, with zero items selected,
    ''' and again for the new item. The early exit keeps the current page visible between those two
    ''' events.
    ''' </summary>
    Private Sub lvMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvMenu.SelectedIndexChanged
        If lvMenu.SelectedItems.Count = 0 Then : Exit Sub : End If

        ' Each line compares the selected item's Tag with one page name, so only the matching page
        ' ends up visible. An item whose Tag matches none of them hides every page.
        UcCompanyInfo1.Visible = lvMenu.SelectedItems(0).Tag = "Company"
        UcUserInfo1.Visible = lvMenu.SelectedItems(0).Tag = "User"

        pnAttend.Visible = lvMenu.SelectedItems(0).Tag = "Attend"
        pnAttendTime.Visible = lvMenu.SelectedItems(0).Tag = "AttendTime"
        pnlAttendSkin.Visible = lvMenu.SelectedItems(0).Tag = "AttendSkin"

        pnCfg.Visible = lvMenu.SelectedItems(0).Tag = "Cfg"
        pnAttendSound.Visible = lvMenu.SelectedItems(0).Tag = "AttendSound"
        pnCid.Visible = lvMenu.SelectedItems(0).Tag = "CID"

        pnBankground.Visible = lvMenu.SelectedItems(0).Tag = "Bankground"

        pnlCashReceipt.Visible = lvMenu.SelectedItems(0).Tag = "CashReceipt"
        pnlConfigCompany.Visible = lvMenu.SelectedItems(0).Tag = "CompanyInfo"
        pnlKsNet.Visible = lvMenu.SelectedItems(0).Tag = "KSNET"
    End Sub

    ''' <summary>
    ''' The label shows the second data column of the selected keypad item.
    ''' </summary>
    Private Sub cboAttendKeypad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAttendKeypad.SelectedIndexChanged
        lblAttendKeypad.Text = DF.fnComboData2(cboAttendKeypad).ToString
    End Sub

    Private Sub chkSoundUseTF1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundUseTF1.CheckedChanged, chkSoundUseTF7.CheckedChanged
        txtSound1.Enabled = chkSoundUseTF1.Checked
    End Sub

    Private Sub chkSoundUseTF2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundUseTF2.CheckedChanged
        txtSound2.Enabled = chkSoundUseTF2.Checked
    End Sub

    Private Sub chkSoundUseTF3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundUseTF3.CheckedChanged
        txtSound3.Enabled = chkSoundUseTF3.Checked
    End Sub

    Private Sub chkSoundUseTF4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundUseTF4.CheckedChanged
        txtSound4.Enabled = chkSoundUseTF4.Checked
    End Sub

    Private Sub chkSoundUseTF5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundUseTF5.CheckedChanged
        txtSound5.Enabled = chkSoundUseTF5.Checked
    End Sub

    Private Sub chkSoundUseTF6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoundUseTF6.CheckedChanged
        txtSound6.Enabled = chkSoundUseTF6.Checked
    End Sub

    ''' <summary>
    ''' A single check box turns on or off every KSNET input together: the port, speed, message, the
    ''' three credit-check options, the two check boxes and the model panel.
    ''' </summary>
    Private Sub chkKsNetUseTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKsNetUseTF.CheckedChanged
        Me.cboKsNetPort.Enabled = Me.chkKsNetUseTF.Checked
        Me.cboKsNetSpeed.Enabled = Me.chkKsNetUseTF.Checked

        txtKeNetMessage.Enabled = Me.chkKsNetUseTF.Checked
        rodCreditCheckA.Enabled = Me.chkKsNetUseTF.Checked
        rodCreditCheckB.Enabled = Me.chkKsNetUseTF.Checked
        rodCreditCheckC.Enabled = Me.chkKsNetUseTF.Checked
        chkForAcademyTF.Enabled = Me.chkKsNetUseTF.Checked
        chkForCardTF.Enabled = Me.chkKsNetUseTF.Checked
        pnlKsNetModel.Enabled = Me.chkKsNetUseTF.Checked
    End Sub

    ''' <summary>
    ''' The dongle port, speed and the cash-receipt type panel follow the dongle check box in the
    ''' same way.
    ''' </summary>
    Private Sub chkDongleUseTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDongleUseTF.CheckedChanged
        Me.cboDonglePort.Enabled = Me.chkDongleUseTF.Checked
        Me.cboDongleSpeed.Enabled = Me.chkDongleUseTF.Checked

        pnlCashReceiptType.Enabled = Me.chkDongleUseTF.Checked
    End Sub

    ''' <summary>
    ''' Opens Windows Device Manager so the user can see which serial ports exist. If the process
    ''' cannot start, the error is reported.
    ''' </summary>
    Private Sub btnPortConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPortConfirm.Click
        Try
            Call System.Diagnostics.Process.Start("devmgmt.msc") '장치관리자 
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The filter only lists files named exactly FingerDB.mdb. The chosen path is placed in the
    ''' text box; saving it happens elsewhere.
    ''' </summary>
    Private Sub btnAttendFingerDBFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendFingerDBFind.Click
        Dim ofd As New Windows.Forms.OpenFileDialog
        ofd.Filter = "Data Files(FingerDB.mdb)|FingerDB.mdb"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtAttendFingerDB.Text = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' The button is disabled during the save to block a second click. It is turned back on both
    ''' when validation fails and after the save.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.btnOK.Enabled = False
        If lfnDataVelidate() = False Then : Me.btnOK.Enabled = True : Exit Sub : End If

        ' And, unlike AndAlso, evaluates all three calls. The form, company and user saves all run
        ' even if an earlier one returns False, and the success branch needs all three to return
        ' True.
        If lfnSave() = True And UcCompanyInfo1.fnSetSave() = True And UcUserInfo1.fnSetSave() = True Then
            Call fnShowMsg(MessageList.MsgModify)
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "환경설정 수정")
            ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.btnOK.Enabled = True
    End Sub

    ''' <summary>
    ''' The add dialog is created with 0. The LG list is reloaded only if that dialog returns OK.
    ''' </summary>
    Private Sub btnCidVoIpLGAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCidVoIpLGAdd.Click
        Dim Join As New frmCfgRegInfoVoIPLGPreAdd(0)
        If Join.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call fnUpdateList_FOR_VoipList(lvCidVoIp_LG, "LG")
        End If
    End Sub

    Private Sub btnCidVoipLGRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCidVoipLGRemove.Click
        ' The deletion stops if no row is selected (the check refers to the 전화번호 column) or if the
        ' user declines the delete prompt.
        If lvCidVoIp_LG.vcValidListSelect(DF.ValidListItem.Text, "전화번호") = False Then : Exit Sub : End If
        If fnMessageBox(DF.MessageType.Delete, "") = False Then : Exit Sub : End If

        ' The selected row's text is used as the key to delete. The log line reads
        ' SelectedItems(0) before fnUpdateList_FOR_VoipList reloads the list, because that row may
        ' no longer exist after the reload.
        If Me.fnDelete_CidPhone(lvCidVoIp_LG.fnCtype.TextData) = True Then
            Call DF.fnShowMsg(DF.MessageList.MsgDelete)
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Delete, "발신번호 표시 삭제" & lvCidVoIp_LG.SelectedItems(0).SubItems(0).Text)
            Call fnUpdateList_FOR_VoipList(lvCidVoIp_LG, "LG")
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the LG add, but with the SS dialog, and it reloads the SS list.
    ''' </summary>
    Private Sub btnCidVoIpAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCidVoIpSSAdd.Click
        Dim Join As New frmCfgRegInfoVoIPAdd(0)
        If Join.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call fnUpdateList_FOR_VoipList(lvCidVoIp_SS, "SS")
        End If
    End Sub

    ''' <summary>
    ''' Same checks, delete, log and reload order as the LG removal, applied to the SS list.
    ''' </summary>
    Private Sub btnCidVoipRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCidVoipSSRemove.Click
        If lvCidVoIp_SS.vcValidListSelect(DF.ValidListItem.Text, "전화번호") = False Then : Exit Sub : End If
        If fnMessageBox(DF.MessageType.Delete, "") = False Then : Exit Sub : End If

        If Me.fnDelete_CidPhone(lvCidVoIp_SS.fnCtype.TextData) = True Then
            Call DF.fnShowMsg(DF.MessageList.MsgDelete)
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Delete, "발신번호 표시 삭제" & lvCidVoIp_SS.SelectedItems(0).SubItems(0).Text)
            Call fnUpdateList_FOR_VoipList(lvCidVoIp_SS, "SS")
        End If
    End Sub

    ''' <summary>
    ''' All six search buttons share OpenFileDialog1, so its filter and last chosen file carry over
    ''' from one sound slot to the next.
    ''' </summary>
    Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch2.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound2.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSearch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch3.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound3.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSearch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch4.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound4.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSearch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch5.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound5.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnSearch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch6.Click
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtSound6.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' The path in the box is played whether or not its use check box is ticked.
    ''' </summary>
    Private Sub btnSoundPlay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundPlay1.Click
        Call DF_SOUND.fnPlayEffect(txtSound1.Text)
    End Sub

    Private Sub btnSoundPlay2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundPlay2.Click
        Call DF_SOUND.fnPlayEffect(txtSound2.Text)
    End Sub

    Private Sub btnSoundPlay3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundPlay3.Click
        Call DF_SOUND.fnPlayEffect(txtSound3.Text)
    End Sub

    Private Sub btnSoundPlay4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundPlay4.Click
        Call DF_SOUND.fnPlayEffect(txtSound4.Text)
    End Sub

    Private Sub btnSoundPlay5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundPlay5.Click
        Call DF_SOUND.fnPlayEffect(txtSound5.Text)
    End Sub

    Private Sub btnSoundPlay6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoundPlay6.Click
        Call DF_SOUND.fnPlayEffect(txtSound6.Text)
    End Sub

    ''' <summary>
    ''' The cash-receipt list is reloaded only when the add dialog returns OK.
    ''' </summary>
    Private Sub btnCashReceiptAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashReceiptAdd.Click
        Dim insert As New frmConfigCashReceiptAdd
        If insert.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnUpdateList_FOR_CashReceipt()
        End If
    End Sub

    ''' <summary>
    ''' Same Device Manager launch as btnPortConfirm, placed on another page.
    ''' </summary>
    Private Sub btnBPortConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBPortConfirm.Click
        Try
            Call System.Diagnostics.Process.Start("devmgmt.msc") '장치관리자 
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' rdoBackgroundUser is handled both here and in rdoBackground_CheckedChanged, so both handlers
    ''' run on each change. This one only sets whether the custom path and its search button can be
    ''' used.
    ''' </summary>
    Private Sub rdoBackgroundUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBackgroundUser.CheckedChanged
        txtBackground.Enabled = Me.rdoBackgroundUser.Checked
        btnSearchBankground.Enabled = Me.rdoBackgroundUser.Checked
    End Sub

    Private Sub rdoBackground_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBackgroundUser.CheckedChanged, rdoBackgroundBasic.CheckedChanged, rdoBackgroundNothing.CheckedChanged
        ' An unchecked radio button also raises CheckedChanged. Skipping it means only the newly
        ' checked choice drives the preview.
        If DirectCast(sender, RadioButton).Checked = False Then : Exit Sub : End If

        Try
            ' The buttons are told apart by Name. "None" clears the image and shows a white box.
            If DirectCast(sender, RadioButton).Name = rdoBackgroundNothing.Name Then
                txtBackgroundFileNotFound.Visible = False
                picBackgroundInfo.BackgroundImage = Nothing
                picBackgroundInfo.BackColor = Color.White
                Exit Sub
            End If

            picBackgroundInfo.BackColor = Color.Transparent
            ' Basic uses the default image path (StartupPath\Background\Background.png). User
            ' overrides it below.
            Dim BackgroundPath As String = Application.StartupPath & "\Background\Background.png"
            '사용자 지정일 경우 혹은 설정되어있을경우.
            If DirectCast(sender, RadioButton).Name = rdoBackgroundUser.Name Then
                ' For User, the path comes from the text box first and the saved setting second.
                ' If both are empty, the preview is hidden.
                If txtBackground.Text.Length > 0 Then
                    BackgroundPath = txtBackground.Text
                Else
                    If My.Settings.SET_CFG_Background.Length = 0 Then
                        picBackgroundInfo.Visible = False
                        Exit Sub
                    End If
                    BackgroundPath = My.Settings.SET_CFG_Background
                End If
            End If

            If System.IO.File.Exists(BackgroundPath) = True Then
                txtBackgroundFileNotFound.Visible = False
                picBackgroundInfo.Visible = True
                picBackgroundInfo.BackgroundImage = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(BackgroundPath)))
            Else
                txtBackgroundFileNotFound.Text = "이 배경의 파일을 찾을 수 없습니다." & vbCrLf & "(" & BackgroundPath & ")"
                txtBackgroundFileNotFound.Visible = True
                picBackgroundInfo.Visible = False
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The image is decoded and shown before the size check. A file over 1024 × 1024 = 1,048,576
    ''' bytes is still previewed, but its path is not written to txtBackground.
    ''' </summary>
    Private Sub btnSearchBankground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchBankground.Click
        Try
            If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim fs As System.IO.Stream = OpenFileDialog2.OpenFile()
                Dim image As Image = Image.FromStream(fs)
                txtBackgroundFileNotFound.Visible = False
                picBackgroundInfo.Visible = True
                picBackgroundInfo.BackgroundImage = image
                btnOK.Enabled = True
                If fs.Length > 1024 * 1024 Then
                    MsgBox("이미지 파일의 크기는 1024KB 보다 작아야 합니다.", vbExclamation)
                    Exit Sub
                End If
                txtBackground.Text = OpenFileDialog2.FileName
            End If
        Catch ex As Exception
            ' Errors, such as a file that is not a valid image, are both reported and shown to the
            ' user.
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub
End Class
