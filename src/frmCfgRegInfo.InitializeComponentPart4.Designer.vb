Partial Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCompanyName.BackColor = System.Drawing.Color.White
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyName.fnSetEnterToTabTF = False
        Me.txtCompanyName.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyName.InputAutoComma = False
        Me.txtCompanyName.InputDecimalPoint = False
        Me.txtCompanyName.InputMinus = False
        Me.txtCompanyName.InputNumber = False
        Me.txtCompanyName.InputPlus = False
        Me.txtCompanyName.InputRequire = False
        Me.txtCompanyName.Location = New System.Drawing.Point(144, 83)
        Me.txtCompanyName.MaxLength = 8
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.ReadOnly = True
        Me.txtCompanyName.SetBackColorChange = True
        Me.txtCompanyName.Size = New System.Drawing.Size(200, 14)
        Me.txtCompanyName.TabIndex = 17
        Me.txtCompanyName.TabStop = False
        Me.txtCompanyName.TextDefault = ""
        Me.lblBusiness.BackColor = System.Drawing.Color.Transparent
        Me.lblBusiness.Location = New System.Drawing.Point(16, 112)
        Me.lblBusiness.Name = "lblBusiness"
        Me.lblBusiness.Size = New System.Drawing.Size(120, 23)
        Me.lblBusiness.TabIndex = 18
        Me.lblBusiness.Text = "사업자 등록번호:"
        Me.lblBusiness.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCompanyNum.BackColor = System.Drawing.Color.White
        Me.txtCompanyNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyNum.fnSetEnterToTabTF = False
        Me.txtCompanyNum.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyNum.InputAutoComma = False
        Me.txtCompanyNum.InputDecimalPoint = False
        Me.txtCompanyNum.InputMinus = False
        Me.txtCompanyNum.InputNumber = False
        Me.txtCompanyNum.InputPlus = False
        Me.txtCompanyNum.InputRequire = False
        Me.txtCompanyNum.Location = New System.Drawing.Point(144, 115)
        Me.txtCompanyNum.MaxLength = 40
        Me.txtCompanyNum.Name = "txtCompanyNum"
        Me.txtCompanyNum.ReadOnly = True
        Me.txtCompanyNum.SetBackColorChange = True
        Me.txtCompanyNum.Size = New System.Drawing.Size(200, 14)
        Me.txtCompanyNum.TabIndex = 19
        Me.txtCompanyNum.TabStop = False
        Me.txtCompanyNum.TextDefault = ""
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Location = New System.Drawing.Point(16, 208)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(120, 23)
        Me.Label87.TabIndex = 24
        Me.Label87.Text = "소재지:"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCompanyTitle.BackColor = System.Drawing.Color.White
        Me.txtCompanyTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyTitle.fnSetEnterToTabTF = False
        Me.txtCompanyTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Black
        Me.txtCompanyTitle.InputAutoComma = False
        Me.txtCompanyTitle.InputDecimalPoint = False
        Me.txtCompanyTitle.InputMinus = False
        Me.txtCompanyTitle.InputNumber = False
        Me.txtCompanyTitle.InputPlus = False
        Me.txtCompanyTitle.InputRequire = False
        Me.txtCompanyTitle.Location = New System.Drawing.Point(144, 51)
        Me.txtCompanyTitle.MaxLength = 40
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.ReadOnly = True
        Me.txtCompanyTitle.SetBackColorChange = True
        Me.txtCompanyTitle.Size = New System.Drawing.Size(328, 14)
        Me.txtCompanyTitle.TabIndex = 15
        Me.txtCompanyTitle.TabStop = False
        Me.txtCompanyTitle.TextDefault = ""
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Location = New System.Drawing.Point(16, 144)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(120, 23)
        Me.Label89.TabIndex = 20
        Me.Label89.Text = "업태:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlKsNet.BackColor = System.Drawing.Color.Transparent
        Me.pnlKsNet.Controls.Add(Me.Label92)
        Me.pnlKsNet.Controls.Add(Me.NgPanel2)
        Me.pnlKsNet.Location = New System.Drawing.Point(392, 240)
        Me.pnlKsNet.Name = "pnlKsNet"
        Me.pnlKsNet.Size = New System.Drawing.Size(784, 472)
        Me.pnlKsNet.TabIndex = 1
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label92.Location = New System.Drawing.Point(0, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(432, 24)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "신용카드 단말기 설정"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NgPanel2.Controls.Add(Me.pnlCashReceiptType)
        Me.NgPanel2.Controls.Add(Me.Label101)
        Me.NgPanel2.Controls.Add(Me.Label102)
        Me.NgPanel2.Controls.Add(Me.cboDongleSpeed)
        Me.NgPanel2.Controls.Add(Me.Label103)
        Me.NgPanel2.Controls.Add(Me.chkDongleUseTF)
        Me.NgPanel2.Controls.Add(Me.Label104)
        Me.NgPanel2.Controls.Add(Me.cboDonglePort)
        Me.NgPanel2.Controls.Add(Me.Label105)
        Me.NgPanel2.Controls.Add(Me.pnlKsNetModel)
        Me.NgPanel2.Controls.Add(Me.chkForCardTF)
        Me.NgPanel2.Controls.Add(Me.chkForAcademyTF)
        Me.NgPanel2.Controls.Add(Me.CheckBox1)
        Me.NgPanel2.Controls.Add(Me.Label96)
        Me.NgPanel2.Controls.Add(Me.btnBPortConfirm)
        Me.NgPanel2.Controls.Add(Me.rodCreditCheckC)
        Me.NgPanel2.Controls.Add(Me.rodCreditCheckB)
        Me.NgPanel2.Controls.Add(Me.rodCreditCheckA)
        Me.NgPanel2.Controls.Add(Me.Label95)
        Me.NgPanel2.Controls.Add(Me.txtKeNetMessage)
        Me.NgPanel2.Controls.Add(Me.Label94)
        Me.NgPanel2.Controls.Add(Me.Label97)
        Me.NgPanel2.Controls.Add(Me.cboKsNetSpeed)
        Me.NgPanel2.Controls.Add(Me.Label98)
        Me.NgPanel2.Controls.Add(Me.chkKsNetUseTF)
        Me.NgPanel2.Controls.Add(Me.Label99)
        Me.NgPanel2.Controls.Add(Me.cboKsNetPort)
        Me.NgPanel2.Controls.Add(Me.Label100)
        Me.NgPanel2.Controls.Add(Me.Label93)
        Me.NgPanel2.Location = New System.Drawing.Point(0, 32)
        Me.NgPanel2.Name = "NgPanel2"
        Me.NgPanel2.Size = New System.Drawing.Size(784, 432)
        Me.NgPanel2.Style3D = False
        Me.NgPanel2.StyleNo = False
        Me.NgPanel2.StyleNoOutLine = False
        Me.NgPanel2.StyleToolBar = False
        Me.NgPanel2.TabIndex = 0
        Me.pnlCashReceiptType.BackColor = System.Drawing.Color.Transparent
        Me.pnlCashReceiptType.Controls.Add(Me.rdoCashReceiptTypeFalse)
        Me.pnlCashReceiptType.Controls.Add(Me.rdoCashReceiptTypeTrue)
        Me.pnlCashReceiptType.Enabled = False
        Me.pnlCashReceiptType.Location = New System.Drawing.Point(120, 360)
        Me.pnlCashReceiptType.Name = "pnlCashReceiptType"
        Me.pnlCashReceiptType.Size = New System.Drawing.Size(544, 24)
        Me.pnlCashReceiptType.TabIndex = 79
        Me.rdoCashReceiptTypeFalse.AutoSize = True
        Me.rdoCashReceiptTypeFalse.Location = New System.Drawing.Point(168, 4)
        Me.rdoCashReceiptTypeFalse.Name = "rdoCashReceiptTypeFalse"
        Me.rdoCashReceiptTypeFalse.Size = New System.Drawing.Size(191, 16)
        Me.rdoCashReceiptTypeFalse.TabIndex = 38
        Me.rdoCashReceiptTypeFalse.Text = "사용자가 서명패드로 직접 입력"
        Me.rdoCashReceiptTypeFalse.UseVisualStyleBackColor = True
        Me.rdoCashReceiptTypeFalse.Visible = False
        Me.rdoCashReceiptTypeTrue.AutoSize = True
        Me.rdoCashReceiptTypeTrue.Checked = True
        Me.rdoCashReceiptTypeTrue.Location = New System.Drawing.Point(0, 4)
        Me.rdoCashReceiptTypeTrue.Name = "rdoCashReceiptTypeTrue"
        Me.rdoCashReceiptTypeTrue.Size = New System.Drawing.Size(151, 16)
        Me.rdoCashReceiptTypeTrue.TabIndex = 37
        Me.rdoCashReceiptTypeTrue.TabStop = True
        Me.rdoCashReceiptTypeTrue.Text = "목록에서 전화번호 선택"
        Me.rdoCashReceiptTypeTrue.UseVisualStyleBackColor = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Location = New System.Drawing.Point(16, 361)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(100, 23)
        Me.Label101.TabIndex = 78
        Me.Label101.Text = "현금영수증 입력:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label102.Location = New System.Drawing.Point(16, 264)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(656, 23)
        Me.Label102.TabIndex = 77
        Me.Label102.Text = "서명패드"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboDongleSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDongleSpeed.Enabled = False
        Me.cboDongleSpeed.Location = New System.Drawing.Point(472, 329)
        Me.cboDongleSpeed.Name = "cboDongleSpeed"
        Me.cboDongleSpeed.Size = New System.Drawing.Size(120, 20)
        Me.cboDongleSpeed.TabIndex = 76
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Location = New System.Drawing.Point(368, 328)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(100, 23)
        Me.Label103.TabIndex = 75
        Me.Label103.Text = "스피드:"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkDongleUseTF.AutoSize = True
        Me.chkDongleUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkDongleUseTF.Location = New System.Drawing.Point(120, 299)
        Me.chkDongleUseTF.Name = "chkDongleUseTF"
        Me.chkDongleUseTF.Size = New System.Drawing.Size(100, 16)
        Me.chkDongleUseTF.TabIndex = 74
        Me.chkDongleUseTF.Text = "서명패드 사용"
        Me.chkDongleUseTF.UseVisualStyleBackColor = False
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Location = New System.Drawing.Point(16, 296)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(100, 23)
        Me.Label104.TabIndex = 73
        Me.Label104.Text = "서명패드 설정:"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboDonglePort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDonglePort.Enabled = False
        Me.cboDonglePort.Location = New System.Drawing.Point(120, 329)
        Me.cboDonglePort.Name = "cboDonglePort"
        Me.cboDonglePort.Size = New System.Drawing.Size(120, 20)
        Me.cboDonglePort.TabIndex = 72
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Location = New System.Drawing.Point(16, 328)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(100, 23)
        Me.Label105.TabIndex = 71
        Me.Label105.Text = "포트:"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlKsNetModel.BackColor = System.Drawing.Color.Transparent
        Me.pnlKsNetModel.Controls.Add(Me.rdoKsNet_9050)
        Me.pnlKsNetModel.Controls.Add(Me.Label162)
        Me.pnlKsNetModel.Enabled = False
        Me.pnlKsNetModel.Location = New System.Drawing.Point(320, 80)
        Me.pnlKsNetModel.Name = "pnlKsNetModel"
        Me.pnlKsNetModel.Size = New System.Drawing.Size(272, 24)
        Me.pnlKsNetModel.TabIndex = 70
        Me.rdoKsNet_9050.AutoSize = True
        Me.rdoKsNet_9050.Checked = True
        Me.rdoKsNet_9050.Location = New System.Drawing.Point(112, 4)
        Me.rdoKsNet_9050.Name = "rdoKsNet_9050"
        Me.rdoKsNet_9050.Size = New System.Drawing.Size(63, 16)
        Me.rdoKsNet_9050.TabIndex = 37
        Me.rdoKsNet_9050.TabStop = True
        Me.rdoKsNet_9050.Text = "KS9050"
        Me.rdoKsNet_9050.UseVisualStyleBackColor = True
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Location = New System.Drawing.Point(0, 1)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(100, 23)
        Me.Label162.TabIndex = 20
        Me.Label162.Text = "모델 선택:"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkForCardTF.AutoSize = True
        Me.chkForCardTF.BackColor = System.Drawing.Color.Transparent
        Me.chkForCardTF.Location = New System.Drawing.Point(336, 224)
        Me.chkForCardTF.Name = "chkForCardTF"
        Me.chkForCardTF.Size = New System.Drawing.Size(72, 16)
        Me.chkForCardTF.TabIndex = 69
        Me.chkForCardTF.Text = "카드사용"
        Me.chkForCardTF.UseVisualStyleBackColor = False
        Me.chkForAcademyTF.AutoSize = True
        Me.chkForAcademyTF.BackColor = System.Drawing.Color.Transparent
        Me.chkForAcademyTF.Location = New System.Drawing.Point(200, 224)
        Me.chkForAcademyTF.Name = "chkForAcademyTF"
        Me.chkForAcademyTF.Size = New System.Drawing.Size(118, 16)
        Me.chkForAcademyTF.TabIndex = 68
        Me.chkForAcademyTF.Text = "가맹점용(학원용)"
        Me.chkForAcademyTF.UseVisualStyleBackColor = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(120, 224)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 67
        Me.CheckBox1.Text = "고객용"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Location = New System.Drawing.Point(16, 221)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(100, 23)
        Me.Label96.TabIndex = 66
        Me.Label96.Text = "전표 출력:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBPortConfirm.ButtonColorType = NControlLibrary3.VistaControls.VistaButton.ColorType.SteelBlue
        Me.btnBPortConfirm.Location = New System.Drawing.Point(248, 113)
        Me.btnBPortConfirm.Name = "btnBPortConfirm"
        Me.btnBPortConfirm.SetImageXGap = 0
        Me.btnBPortConfirm.SetImageYGap = 0
        Me.btnBPortConfirm.SetXGap = 0
        Me.btnBPortConfirm.SetYGap = 0
        Me.btnBPortConfirm.Size = New System.Drawing.Size(88, 24)
        Me.btnBPortConfirm.TabIndex = 65
        Me.btnBPortConfirm.Text = "장치관리자"
        Me.rodCreditCheckC.AutoSize = True
        Me.rodCreditCheckC.BackColor = System.Drawing.Color.Transparent
        Me.rodCreditCheckC.Enabled = False
        Me.rodCreditCheckC.Location = New System.Drawing.Point(384, 189)
        Me.rodCreditCheckC.Name = "rodCreditCheckC"
        Me.rodCreditCheckC.Size = New System.Drawing.Size(185, 16)
        Me.rodCreditCheckC.TabIndex = 64
        Me.rodCreditCheckC.Text = "확인하지 않음(할부거래 불가)"
        Me.rodCreditCheckC.UseVisualStyleBackColor = False
        Me.rodCreditCheckB.AutoSize = True
        Me.rodCreditCheckB.BackColor = System.Drawing.Color.Transparent
        Me.rodCreditCheckB.Enabled = False
        Me.rodCreditCheckB.Location = New System.Drawing.Point(240, 189)
        Me.rodCreditCheckB.Name = "rodCreditCheckB"
        Me.rodCreditCheckB.Size = New System.Drawing.Size(127, 16)
        Me.rodCreditCheckB.TabIndex = 63
        Me.rodCreditCheckB.Text = "할부 가능시만 확인"
        Me.rodCreditCheckB.UseVisualStyleBackColor = False
        Me.rodCreditCheckA.AutoSize = True
        Me.rodCreditCheckA.BackColor = System.Drawing.Color.Transparent
        Me.rodCreditCheckA.Checked = True
        Me.rodCreditCheckA.Enabled = False
        Me.rodCreditCheckA.Location = New System.Drawing.Point(120, 189)
        Me.rodCreditCheckA.Name = "rodCreditCheckA"
        Me.rodCreditCheckA.Size = New System.Drawing.Size(103, 16)
        Me.rodCreditCheckA.TabIndex = 62
        Me.rodCreditCheckA.TabStop = True
        Me.rodCreditCheckA.Text = "결제 내역 확인"
        Me.rodCreditCheckA.UseVisualStyleBackColor = False
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Location = New System.Drawing.Point(16, 186)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(100, 23)
        Me.Label95.TabIndex = 61
        Me.Label95.Text = "결제 확인:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtKeNetMessage.BackColor = System.Drawing.Color.White
        Me.txtKeNetMessage.Enabled = False
        Me.txtKeNetMessage.fnSetEnterToTabTF = False
        Me.txtKeNetMessage.ForeColor = System.Drawing.Color.Black
        Me.txtKeNetMessage.InputAutoComma = False
        Me.txtKeNetMessage.InputDecimalPoint = False
        Me.txtKeNetMessage.InputMinus = False
        Me.txtKeNetMessage.InputNumber = False
        Me.txtKeNetMessage.InputPlus = False
        Me.txtKeNetMessage.InputRequire = False
        Me.txtKeNetMessage.Location = New System.Drawing.Point(120, 155)
        Me.txtKeNetMessage.MaxLength = 100
        Me.txtKeNetMessage.Name = "txtKeNetMessage"
        Me.txtKeNetMessage.SetBackColorChange = True
        Me.txtKeNetMessage.Size = New System.Drawing.Size(472, 21)
        Me.txtKeNetMessage.TabIndex = 60
        Me.txtKeNetMessage.TextDefault = ""
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Location = New System.Drawing.Point(16, 154)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(100, 23)
        Me.Label94.TabIndex = 59
        Me.Label94.Text = "전표 안내문:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label97.Location = New System.Drawing.Point(16, 50)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(656, 23)
        Me.Label97.TabIndex = 58
        Me.Label97.Text = "단말기"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboKsNetSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKsNetSpeed.Enabled = False
        Me.cboKsNetSpeed.Location = New System.Drawing.Point(472, 115)
        Me.cboKsNetSpeed.Name = "cboKsNetSpeed"
        Me.cboKsNetSpeed.Size = New System.Drawing.Size(120, 20)
        Me.cboKsNetSpeed.TabIndex = 57
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Location = New System.Drawing.Point(368, 114)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(100, 23)
        Me.Label98.TabIndex = 56
        Me.Label98.Text = "스피드:"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkKsNetUseTF.AutoSize = True
        Me.chkKsNetUseTF.BackColor = System.Drawing.Color.Transparent
        Me.chkKsNetUseTF.Location = New System.Drawing.Point(120, 85)
        Me.chkKsNetUseTF.Name = "chkKsNetUseTF"
        Me.chkKsNetUseTF.Size = New System.Drawing.Size(140, 16)
        Me.chkKsNetUseTF.TabIndex = 55
        Me.chkKsNetUseTF.Text = "신용카드 단말기 사용"
        Me.chkKsNetUseTF.UseVisualStyleBackColor = False
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Location = New System.Drawing.Point(16, 82)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(100, 23)
        Me.Label99.TabIndex = 54
        Me.Label99.Text = "단말기 설정:"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboKsNetPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKsNetPort.Enabled = False
        Me.cboKsNetPort.Location = New System.Drawing.Point(120, 115)
        Me.cboKsNetPort.Name = "cboKsNetPort"
        Me.cboKsNetPort.Size = New System.Drawing.Size(120, 20)
        Me.cboKsNetPort.TabIndex = 53
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Location = New System.Drawing.Point(16, 114)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(100, 23)
        Me.Label100.TabIndex = 52
        Me.Label100.Text = "포트:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(16, 16)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(656, 32)
        Me.Label93.TabIndex = 51
        Me.Label93.Text = "신용카드 결제시 온누리에 연동하여 바로 수납 처리를 할 수 있습니다."
        '
        'frmCfgRegInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1238, 835)
        Me.Controls.Add(Me.pnAttendTime)
        Me.Controls.Add(Me.pnlAttendSkin)
        Me.Controls.Add(Me.pnAttend)
        Me.Controls.Add(Me.pnlKsNet)
        Me.Controls.Add(Me.pnCid)
        Me.Controls.Add(Me.pnBankground)
        Me.Controls.Add(Me.pnlConfigCompany)
        Me.Controls.Add(Me.pnCfg)
        Me.Controls.Add(Me.UcUserInfo1)
        Me.Controls.Add(Me.UcCompanyInfo1)
        Me.Controls.Add(Me.lvMenu)
        Me.Controls.Add(Me.pnlCashReceipt)
        Me.Controls.Add(Me.pnAttendSound)
        Me.Name = "frmCfgRegInfo"
        Me.Text = "환경설정"
        Me.Controls.SetChildIndex(Me.pnAttendSound, 0)
        Me.Controls.SetChildIndex(Me.pnlCashReceipt, 0)
        Me.Controls.SetChildIndex(Me.lvMenu, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.UcCompanyInfo1, 0)
        Me.Controls.SetChildIndex(Me.UcUserInfo1, 0)
        Me.Controls.SetChildIndex(Me.pnCfg, 0)
        Me.Controls.SetChildIndex(Me.pnlConfigCompany, 0)
        Me.Controls.SetChildIndex(Me.pnBankground, 0)
        Me.Controls.SetChildIndex(Me.pnCid, 0)
        Me.Controls.SetChildIndex(Me.pnlKsNet, 0)
        Me.Controls.SetChildIndex(Me.pnAttend, 0)
        Me.Controls.SetChildIndex(Me.pnlAttendSkin, 0)
        Me.Controls.SetChildIndex(Me.pnAttendTime, 0)
        Me.pnCfg.ResumeLayout(False)
        Me.VistaPanel7.ResumeLayout(False)
        Me.pnAttend.ResumeLayout(False)
        Me.VistaPanel3.ResumeLayout(False)
        Me.VistaPanel3.PerformLayout()
        CType(Me.nudHomeLimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLateLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAbsentLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAttendSkin.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.VistaPanel2.ResumeLayout(False)
        Me.picSkin.ResumeLayout(False)
        Me.pnAttendSound.ResumeLayout(False)
        Me.VistaPanel4.ResumeLayout(False)
        Me.VistaPanel4.PerformLayout()
        Me.pnCid.ResumeLayout(False)
        Me.VistaPanel5.ResumeLayout(False)
        Me.pnBankground.ResumeLayout(False)
        Me.VistaPanel6.ResumeLayout(False)
        Me.VistaPanel6.PerformLayout()
        Me.VistaPanel8.ResumeLayout(False)
        Me.pnAttendTime.ResumeLayout(False)
        Me.VistaPanel9.ResumeLayout(False)
        CType(Me.nudEarlyLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCashReceipt.ResumeLayout(False)
        Me.VistaPanel10.ResumeLayout(False)
        Me.pnlConfigCompany.ResumeLayout(False)
        Me.NgPanel1.ResumeLayout(False)
        Me.NgPanel1.PerformLayout()
        Me.pnlKsNet.ResumeLayout(False)
        Me.NgPanel2.ResumeLayout(False)
        Me.NgPanel2.PerformLayout()
        Me.pnlCashReceiptType.ResumeLayout(False)
        Me.pnlCashReceiptType.PerformLayout()
        Me.pnlKsNetModel.ResumeLayout(False)
        Me.pnlKsNetModel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
