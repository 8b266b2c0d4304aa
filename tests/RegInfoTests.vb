Imports RaldeLin

''' <summary>Registration info, automatic-SMS settings, SMS charge and service fee jobs.</summary>
Public Class RegInfoTests
    ''' <summary>
    ''' The user id is Shared and filled on first use, so the academy and its administrator are
    ''' registered only once per run, and later tests log in again with it.
    ''' </summary>
    Private Shared strUserID As String

    ''' <summary>Logs in as the administrator of an academy of this class's own, registered once.</summary>
    Private Shared Sub LoginOwnAcademy()
        If strUserID Is Nothing Then
            ' The first cell of the first row is taken as the new company's key.
            Dim key As String = CStr(Query("SP_Company_INSERT", "@NewRegTF", True, "@CompanyKey", "", "@CompanyTitle", "설정학원").Rows(0)(0))
            ' The id is "cfg" plus eight hexadecimal characters from a new GUID, so each run gets
            ' a fresh login.
            Dim id As String = "cfg" & Guid.NewGuid().ToString("N").Substring(0, 8)
            ' The password is stored through fnReturnMD5, while Login below is given the plain
            ' text.
            Query("SP_User_INSERT", "@CompanyKey", key, "@UserIdx", 0, "@UserName", "설정관리자", "@UserID", id,
                  "@UserPWD", NControlLibrary3.DF.fnReturnMD5("pw1234"), "@Mobile", "01012345678")
            strUserID = id
        End If
        Assert.Equal(DialogResult.OK, Login(strUserID, "pw1234"))
        Assert.False(VAR_IS_GUEST)
    End Sub

    ''' <summary>Drives a modal form of the given type with the given steps (run from the message loop, so
    ''' that the message boxes they raise are answered), then cancels it if the steps left it open.</summary>
    Private Shared Function Drive(Of T As Form)(ByVal steps As Action(Of T)) As Func(Of Form, Boolean)
        ' The returned handler claims every form of type T, but runs the steps only on the first
        ' call for a given form.
        Return Function(f)
                   If TypeOf f IsNot T Then Return False
                   ' Tag marks a form as already driven, so repeated calls for the same dialog do
                   ' not queue the steps twice.
                   If f.Tag Is Nothing Then
                       f.Tag = "driven"
                       ' BeginInvoke posts the steps to the message loop, so they run once the
                       ' dialog's modal loop is running.
                       f.BeginInvoke(New MethodInvoker(Sub()
                                                           steps(DirectCast(f, T))
                                                           ' If the steps did not close the dialog, it is
                                                           ' cancelled so the test cannot hang.
                                                           If f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
                                                       End Sub))
                   End If
                   Return True
               End Function
    End Function

    ''' <summary>Picks a page of frmCfgRegInfo's menu, as a click on it does.</summary>
    Private Shared Sub ShowPage(ByVal frm As frmCfgRegInfo, ByVal tag As String)
        ' First throws if no menu item carries the tag, so a misspelled page name fails the test.
        frm.lvMenu.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = tag).Selected = True
    End Sub

    <Fact>
    Public Sub RegInfoSavesDetailsAndSettingsAndShowsThemAgain()
        LoginOwnAcademy()
        ' The ticks make the motto unique, so reading it back proves this run saved it.
        Dim moto As String = "원훈" & Now.Ticks
        Using closer As New DialogCloser(), frm As New frmCfgRegInfo()
            frm.Show()
            frm.txtAttendMoto.Text = moto
            frm.nudLateLimit.Value = 15
            frm.UcCompanyInfo1.txtItem.Text = "교습"
            frm.UcUserInfo1.txtUserName.Text = "새이름"
            frm.chkJumin.Checked = True
            frm.chkAutoLogin.Checked = True
            frm.cboBarcodePort.SelectedIndex = 3
            frm.chkStartMemberInfo.Checked = True
            frm.rdoBackgroundNothing.Checked = True
            frm.txtKeNetMessage.Text = "감사합니다"
            ' This radio button is saved as "B" in SET_CFG_ReaderKeyPad, as the check on the
            ' settings read from disk shows.
            frm.rodCreditCheckB.Checked = True
            frm.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            ' Saving must not raise any message containing "권한".
            Assert.DoesNotContain("권한", closer.AllText)
        End Using
        ' the settings are read back from disk, as at the next start
        Dim disk As New Global.RaldeLin.My.MySettings()
        Assert.True(disk.SET_LOGIN_AUTOLOGIN AndAlso disk.SET_CFG_START_MemberInfo)
        Assert.Equal(Global.RaldeLin.My.MySettings.Default.SET_CFG_BarcodePORT, disk.SET_CFG_BarcodePORT)
        Assert.Equal("B", disk.SET_CFG_ReaderKeyPad)
        ' Reload makes Default read the saved values before the form reads them again.
        Global.RaldeLin.My.MySettings.Default.Reload()
        Using closer As New DialogCloser(), frm As New frmCfgRegInfo()
            frm.Show()
            Assert.Equal(moto, frm.txtAttendMoto.Text)
            ' The value is compared as a Decimal because NumericUpDown.Value is a Decimal.
            Assert.Equal(15D, frm.nudLateLimit.Value)
            Assert.Equal("교습", frm.UcCompanyInfo1.txtItem.Text)
            Assert.Equal("새이름", frm.UcUserInfo1.txtUserName.Text)
            Assert.True(frm.chkJumin.Checked AndAlso frm.chkAutoLogin.Checked AndAlso frm.rdoBackgroundNothing.Checked)
            Assert.Equal(3, frm.cboBarcodePort.SelectedIndex)
            Assert.Equal("감사합니다", frm.txtKeNetMessage.Text)
            Assert.True(frm.rodCreditCheckB.Checked)
        End Using
        ' The 없음 choice is saved as an empty background path.
        Assert.Equal("", Global.RaldeLin.My.MySettings.Default.SET_CFG_Background)
    End Sub

    ''' <summary>기본배경 chosen in registration info is the placeholder shipped next to the program, and the main
    ''' window shows it (Background\background.jpg, read past Mono's GDI+, which does not map \ paths).</summary>
    <Fact>
    Public Sub BasicBackgroundIsShownByTheMainWindow()
        LoginOwnAcademy()
        Using closer As New DialogCloser(), mdi As New frmMainMDI()
            ' The dialog opened from the main window's menu is modal, so it is filled and
            ' confirmed through Drive.
            closer.OnDialog = Drive(Of frmCfgRegInfo)(Sub(d)
                                                          d.txtAttendMoto.Text = "원훈"
                                                          d.rdoBackgroundBasic.Checked = True
                                                          d.btnOK.PerformClick()
                                                      End Sub)
            mdi.mnuCfgRegInfo.PerformClick()
            Assert.EndsWith("\Background\background.jpg", Global.RaldeLin.My.MySettings.Default.SET_CFG_Background)
            Assert.Equal(New Drawing.Size(64, 48), mdi.BackgroundImage.Size)    ' the placeholder's size
        End Using
    End Sub

    ''' <summary>The files that ship next to the program: each skin's preview and the desk show its placeholder, the
    ''' basic background's preview shows its own, and the default sounds play from 출입소리설정 and at a check-in.</summary>
    <Fact>
    Public Sub SkinBackgroundAndSoundFilesShipAndAreShownAndPlayed()
        LoginOwnAcademy()
        ' TickCount is masked to 24 bits and used both in the member's name and as its SchoolID,
        ' which fnAttendProcess is later given.
        Dim id As String = CStr(Environment.TickCount And &HFFFFFF)
        Dim member As Integer = CInt(Query("SP_Member_INSERT", "@CompanyKey", VAR_COMPANY_KEY, "@MemberIdx", 0, "@MemberName", "소리" & id, "@SchoolID", id).Rows(0)(0))
        ' A subject is registered for the member before the check-in below.
        Query("SP_Member_Subject_INSERT2", "@CompanyKey", VAR_COMPANY_KEY, "@Memberidx", member, "@MemberSubjectidx", 0)
        Dim chosen As Drawing.Size
        Using closer As New DialogCloser()
            Using frm As New frmCfgRegInfo()
                frm.Show()
                ShowPage(frm, "AttendSkin")
                Dim last As Integer
                For i As Integer = 0 To frm.cboAttendSkin.Items.Count - 1
                    frm.cboAttendSkin.SelectedIndex = i
                    ' Items whose data is "skin_test" are skipped.
                    If CStr(NControlLibrary3.DF.fnComboData3(frm.cboAttendSkin)) = "skin_test" Then Continue For  ' AttendTests registers it with no file
                    Assert.True(frm.picSkin.Visible)
                    ' The size label, with its spaces removed, must equal the preview's width ×
                    ' height, for example "640×480".
                    Assert.Equal(frm.txtSkinSize.Text.Replace(" ", ""), frm.picSkin.BackgroundImage.Width & "×" & frm.picSkin.BackgroundImage.Height)
                    chosen = frm.picSkin.BackgroundImage.Size
                    last = i
                Next
                ' The last skin that was checked is selected again, so it is the one saved and the
                ' desk shows its size.
                frm.cboAttendSkin.SelectedIndex = last
                ' Passing through rdoBackgroundNothing first makes rdoBackgroundBasic change state
                ' even if it was already chosen, so its preview is loaded.
                frm.rdoBackgroundNothing.Checked = True
                frm.rdoBackgroundBasic.Checked = True
                Assert.False(frm.txtBackgroundFileNotFound.Visible)
                Assert.Equal(New Drawing.Size(64, 48), frm.picBackgroundInfo.BackgroundImage.Size)
                ShowPage(frm, "AttendSound")
                For Each b As Control In {frm.btnSoundPlay1, frm.btnSoundPlay2, frm.btnSoundPlay3, frm.btnSoundPlay4, frm.btnSoundPlay5, frm.btnSoundPlay6}
                    Press(b)
                Next
                Dim shipped As String = frm.txtSound1.Text
                ' Playing a path that does not exist must not raise an 오류 message.
                frm.txtSound1.Text = IO.Path.Combine(IO.Path.GetTempPath(), "none", "attend.wav")   ' a file that is not there
                Press(frm.btnSoundPlay1)
                frm.txtSound1.Text = shipped
                frm.txtAttendMoto.Text = "원훈"
                frm.btnOK.PerformClick()
            End Using
            ' The saved sound setting lists each path followed by a tab and its on/off flag.
            Assert.Contains("\sound\nonattend.wav" & vbTab & "True", Global.RaldeLin.My.MySettings.Default.SET_CFG_Attend_Sound)
            Using desk As New frmMainAttendManager(Nothing)
                desk.Show()
                Assert.Equal(chosen, desk.BackgroundImage.Size)    ' the skin chosen last is saved and taken
                Assert.True(desk.fnAttendProcess("B", id, "K"))
                desk.Close()
            End Using
            Threading.Thread.Sleep(1000)    ' the sounds play on other threads; a failure there would end the process
            Assert.DoesNotContain("오류", closer.AllText)
        End Using
    End Sub

    <Fact>
    Public Sub VoipLinePasswordIsStoredEncryptedAndReadBack()
        LoginOwnAcademy()
        Using closer As New DialogCloser(), frm As New frmCfgRegInfo()
            closer.OnDialog = Drive(Of frmCfgRegInfoVoIPAdd)(Sub(d)
                                                                ' The number is given through SetNumber, which the
                                                                ' phone text box takes instead of Text.
                                                                d.txtVoIpPhoneNumber.SetNumber = "07012345678"
                                                                d.txVoIpPwd.Text = "비번pw12"
                                                                d.btnOK.PerformClick()
                                                            End Sub)
            frm.Show()
            ShowPage(frm, "CID")
            frm.btnCidVoIpSSAdd.PerformClick()
            Assert.Equal(1, frm.lvCidVoIp_SS.Items.Count)
            ' The line's index is read from the CodeItems tag, which stores it in TextData.
            Dim idx As Integer = CInt(CType(frm.lvCidVoIp_SS.Items(0).Tag, NControlLibrary3.CodeItems).TextData)
            Dim stored As String = CStr(Query("SP_Company_Cfg_Voip_SELECT_FOR_Modify", "@CompanyKey", VAR_COMPANY_KEY, "@VoipIdx", idx).Rows(0)("PhonePwd"))
            ' The stored password must not contain the plain "pw12", yet reopening the line must
            ' show the full original text.
            Assert.DoesNotContain("pw12", stored)
            Using edit As New frmCfgRegInfoVoIPAdd(idx)
                edit.Show()
                Assert.Equal("비번pw12", edit.txVoIpPwd.Text)
            End Using
            ' removing the line
            frm.lvCidVoIp_SS.Items(0).Selected = True
            frm.btnCidVoipSSRemove.PerformClick()
            Assert.Equal(0, frm.lvCidVoIp_SS.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CashReceiptLinkIsAppliedForAndWaitsForApproval()
        LoginOwnAcademy()
        Using closer As New DialogCloser(), frm As New frmCfgRegInfo()
            closer.OnDialog = Drive(Of frmConfigCashReceiptAdd)(Sub(d)
                                                                   ' The three parts of the business number are joined
                                                                   ' with dashes as 123-45-67890.
                                                                   d.txtBusiness1.Text = "123" : d.txtBusiness2.Text = "45" : d.txtBusiness3.Text = "67890"
                                                                   d.txtAcaTel.SetNumber = "0212345678"
                                                                   d.txtDacomID.Text = "NTW1234" : d.txtDacomPwd.Text = "secret"
                                                                   d.btnOK.PerformClick()
                                                               End Sub)
            frm.Show()
            Assert.Equal("미연동", frm.txtDacomStatus.Text)
            ShowPage(frm, "CashReceipt")
            frm.btnCashReceiptAdd.PerformClick()
            Assert.Equal("NTW1234", frm.txtDacomID.Text)
            Assert.Equal("123-45-67890", frm.txtDacomBNum.Text)
            Assert.Equal("연동 해지 또는 연동 신청중", frm.txtDacomStatus.Text)
        End Using
        ' the application goes to the customer centre by SMS, with the centre's callback number
        Assert.Contains(Query("SP_Sms_Select_For_Reserve", "@CompanyKey", VAR_COMPANY_KEY).Rows.Cast(Of DataRow)(),
                        Function(r) r("TR_MSG").ToString().StartsWith("[EH] 현금영수증 연동 신청") AndAlso r("TR_CALLBACK").ToString() = "15000000")
    End Sub

    <Fact>
    Public Sub AutoSmsSettingIsEditedSwitchedOnAndHolidaysKept()
        LoginOwnAcademy()
        Using closer As New DialogCloser(), frm As New frmCfgSms()
            closer.OnDialog = Drive(Of frmCfgSmsReg)(Sub(d)
                                                        d.txtMessage.Text = "[학생이름] 생일 축하해요"
                                                        d.rdoTimeSend.Checked = True
                                                        ' 8.5 hours after midnight today gives the "08:30"
                                                        ' send time shown in the list.
                                                        d.dtpSendTime.Value = Today.AddHours(8.5)
                                                        d.btnOK.PerformClick()
                                                    End Sub)
            frm.Show()
            Dim row As ListViewItem = frm.lvList.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "F")
            row.Selected = True
            Press(frm.btnModify)
            ' The list is reloaded after the edit, so the row is looked up again by its tag.
            row = frm.lvList.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "F")
            Assert.Equal("08:30", row.SubItems(2).Text)
            Assert.Equal("[학생이름] 생일 축하해요", row.SubItems(3).Text)
            ' Editing leaves the setting unused until it is checked and btnUseT is pressed.
            Assert.Equal("미사용", row.SubItems(1).Text)
            row.Checked = True
            Press(frm.btnUseT)
            Assert.Equal("사용", frm.lvList.Items.Cast(Of ListViewItem).First(Function(i) CStr(i.Tag) = "F").SubItems(1).Text)
            Press(frm.btnPrint)
            Assert.Contains("[PrintPreviewDialog]", closer.AllText)

            ' Saturday sending is switched off; reopening the dialog must show this, with Sunday
            ' still on.
            closer.OnDialog = Drive(Of frmAutoSmsHolidaySendConfig)(Sub(d)
                                                                       d.chkSendSatTF.Checked = False
                                                                       d.btnOK.PerformClick()
                                                                   End Sub)
            Press(frm.btnfrmAutoSmsHolidaySendConfig)
        End Using
        Using closer As New DialogCloser(), dlg As New frmAutoSmsHolidaySendConfig()
            dlg.Show()
            Assert.False(dlg.chkSendSatTF.Checked)
            Assert.True(dlg.chkSendSunTF.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SmsChargeRequestIsRecordedUnpaidAndOfferedAgain()
        LoginOwnAcademy()
        Using closer As New DialogCloser(), frm As New frmCfgSmsChargeList()
            closer.OnDialog = Drive(Of frmCfgSmsChargeReg)(Sub(d)
                                                              d.rdoPayDivOnline.Checked = True
                                                              ' This button picks a charge of 10,000.
                                                              d.btn1Man.PerformClick()
                                                              d.btnOK.PerformClick()
                                                          End Sub)
            frm.Show()
            Press(frm.btnReg)
            Assert.Equal(1, frm.lvList.Items.Count)
            Assert.Equal("10,000", frm.lvList.Items(0).SubItems(3).Text)
            Assert.Equal("무통장입금", frm.lvList.Items(0).SubItems(4).Text)
            Dim idx As Integer = CInt(frm.lvList.Items(0).Tag)
            Dim row As DataRow = Query("SP_Company_SmsCharge_SELECT_FOR_Modify", "@CompanyKey", VAR_COMPANY_KEY, "@SmsChargeIdx", idx).Rows(0)
            Assert.False(CBool(row("PayedTF")) OrElse CBool(row("ChargeTF")))
            ' The total 11,000 is the 10,000 charge plus a tenth of it.
            Assert.Equal(11000, CInt(row("PriceTotal")))
            ' An unpaid request adds nothing to RemindPrice.
            Assert.Equal(0D, CDec(Query("SP_Company_SELECT_FOR_RemindSMS2", "@CompanyKey", VAR_COMPANY_KEY).Rows(0)("RemindPrice")))

            ' a second request first offers the unpaid one, which opens with its amounts
            Dim shown As String = Nothing
            ' The second request opens the unpaid one with its 10,000 amount and switches it to
            ' credit card, which the first list row then shows.
            closer.OnDialog = Drive(Of frmCfgSmsChargeReg)(Sub(d)
                                                              shown = d.txtChargePrice.Text
                                                              d.rdoPayDivCredit.Checked = True
                                                              d.btnOK.PerformClick()
                                                          End Sub)
            Press(frm.btnReg)
            Assert.Contains("입금되지 않은 신청내역", closer.AllText)
            Assert.Equal("10,000", shown)
            Assert.Equal("신용카드", frm.lvList.Items(0).SubItems(4).Text)
        End Using
    End Sub

    <Fact>
    Public Sub GuestIsToldThatSmsChargeCannotBeUsed()
        LoginGuest()
        Using closer As New DialogCloser(), frm As New frmCfgSmsChargeList()
            closer.OnDialog = Drive(Of frmCfgSmsChargeReg)(Sub(d) d.btnOK.PerformClick())
            frm.Show()
            Press(frm.btnReg)
            ' Messages holds the message-box texts shown, and must include the refusal shown to a
            ' guest.
            Assert.Contains("사용할 수 없는 기능입니다.", closer.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ServiceFeeOrderIsRecordedAndStaysUnpaid()
        LoginOwnAcademy()
        ' The closer is built with DialogResult.No and frmPayBillingAdd is driven to pick the
        ' first service; the list must grow by one row.
        Using closer As New DialogCloser(DialogResult.No), frm As New frmPayBillingList()
            closer.OnDialog = Drive(Of frmPayBillingAdd)(Sub(d)
                                                            d.lvService.Items(0).Selected = True
                                                            d.btnOK.PerformClick()
                                                        End Sub)
            frm.Show()
            Dim before As Integer = frm.lvList.Items.Count
            Press(frm.btnBillingAdd)
            Press(frm.btnRefresh)
            Assert.Equal(before + 1, frm.lvList.Items.Count)
            Assert.Equal("입금대기", frm.lvList.Items(0).SubItems(1).Text)
            ' The new order shows 입금대기 with 30,000 and 신용카드, since no payment division was chosen.
            Assert.Equal("30,000", frm.lvList.Items(0).SubItems(3).Text)
            Assert.Equal("신용카드", frm.lvList.Items(0).SubItems(4).Text)
        End Using
        Using closer As New DialogCloser(), info As New frmPayInfo()
            info.Show()
            ' The SMS unit price is shown as "20원".
            Assert.Equal("20원", info.txtPriceSms.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BankDepositServiceOrderStaysUnpaidAndQueuesTheDepositNotice()
        LoginOwnAcademy()
        Using closer As New DialogCloser(), frm As New frmPayBillingList()
            closer.OnDialog = Drive(Of frmPayBillingAdd)(Sub(d)
                                                            d.lvService.Items(0).Selected = True
                                                            ' Choosing 무통장입금 leaves the order unpaid, and the
                                                            ' deposit notice must be queued as an SMS.
                                                            d.rdoPayDivOnline.Checked = True
                                                            d.btnOK.PerformClick()
                                                        End Sub)
            frm.Show()
            Press(frm.btnBillingAdd)
            Press(frm.btnRefresh)
            Assert.Contains("구매 신청이 완료되었습니다", closer.AllText)
            Assert.Equal("입금대기", frm.lvList.Items(0).SubItems(1).Text)
            Assert.Equal("무통장입금", frm.lvList.Items(0).SubItems(4).Text)
        End Using
        Assert.Contains(Query("SP_Sms_Select_For_Reserve", "@CompanyKey", VAR_COMPANY_KEY).Rows.Cast(Of DataRow)(), Function(r) r("TR_MSG").ToString().Contains("이용권 구매 입금안내"))
    End Sub
End Class
