<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsMMSDetail
    Inherits RaldeLin.frm1ShowDialogParent

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsMMSDetail))
        Me.VistaPanel3 = New NControlLibrary3.VistaControls.NgPanel()
        Me.picMMS = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSmsMsg = New System.Windows.Forms.TextBox()
        Me.txtCallBack = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.Label()
        Me.txtRsltDate = New System.Windows.Forms.Label()
        Me.txtSmsResult = New System.Windows.Forms.Label()
        Me.txtSendDate = New System.Windows.Forms.Label()
        Me.txtMemberName = New System.Windows.Forms.Label()
        Me.txtSmsSendDiv = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.imgMMS = New System.Windows.Forms.ImageList(Me.components)
        Me.VistaPanel3.SuspendLayout()
        CType(Me.picMMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(103, 404)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Visible = False
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOK.Location = New System.Drawing.Point(431, 404)
        Me.btnOK.TabIndex = 1
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 404)
        Me.btnErrorReports.TabIndex = 3
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.VistaPanel3.Controls.Add(Me.picMMS)
        Me.VistaPanel3.Controls.Add(Me.Label11)
        Me.VistaPanel3.Controls.Add(Me.txtSmsMsg)
        Me.VistaPanel3.Controls.Add(Me.txtCallBack)
        Me.VistaPanel3.Controls.Add(Me.txtPhone)
        Me.VistaPanel3.Controls.Add(Me.txtRsltDate)
        Me.VistaPanel3.Controls.Add(Me.txtSmsResult)
        Me.VistaPanel3.Controls.Add(Me.txtSendDate)
        Me.VistaPanel3.Controls.Add(Me.txtMemberName)
        Me.VistaPanel3.Controls.Add(Me.txtSmsSendDiv)
        Me.VistaPanel3.Controls.Add(Me.Label6)
        Me.VistaPanel3.Controls.Add(Me.Label5)
        Me.VistaPanel3.Controls.Add(Me.Label4)
        Me.VistaPanel3.Controls.Add(Me.Label3)
        Me.VistaPanel3.Controls.Add(Me.Label2)
        Me.VistaPanel3.Controls.Add(Me.Label1)
        Me.VistaPanel3.Controls.Add(Me.Label7)
        Me.VistaPanel3.Controls.Add(Me.Label8)
        Me.VistaPanel3.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(514, 384)
        Me.VistaPanel3.Style3D = True
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = False
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 0
        '
        'picMMS
        '
        Me.picMMS.BackColor = System.Drawing.Color.Transparent
        Me.picMMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMMS.Image = CType(resources.GetObject("picMMS.Image"), System.Drawing.Image)
        Me.picMMS.Location = New System.Drawing.Point(368, 40)
        Me.picMMS.Name = "picMMS"
        Me.picMMS.Size = New System.Drawing.Size(128, 128)
        Me.picMMS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMMS.TabIndex = 19
        Me.picMMS.TabStop = False
        Me.picMMS.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "메세지 상세 정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsMsg
        '
        Me.txtSmsMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtSmsMsg.BackColor = System.Drawing.SystemColors.Info
        Me.txtSmsMsg.Location = New System.Drawing.Point(128, 272)
        Me.txtSmsMsg.Multiline = True
        Me.txtSmsMsg.Name = "txtSmsMsg"
        Me.txtSmsMsg.ReadOnly = True
        Me.txtSmsMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSmsMsg.Size = New System.Drawing.Size(375, 96)
        Me.txtSmsMsg.TabIndex = 16
        '
        'txtCallBack
        '
        Me.txtCallBack.BackColor = System.Drawing.Color.Transparent
        Me.txtCallBack.Location = New System.Drawing.Point(128, 240)
        Me.txtCallBack.Name = "txtCallBack"
        Me.txtCallBack.Size = New System.Drawing.Size(224, 23)
        Me.txtCallBack.TabIndex = 14
        Me.txtCallBack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.Location = New System.Drawing.Point(128, 208)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(224, 23)
        Me.txtPhone.TabIndex = 12
        Me.txtPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRsltDate
        '
        Me.txtRsltDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRsltDate.Location = New System.Drawing.Point(128, 176)
        Me.txtRsltDate.Name = "txtRsltDate"
        Me.txtRsltDate.Size = New System.Drawing.Size(224, 23)
        Me.txtRsltDate.TabIndex = 10
        Me.txtRsltDate.Text = "전송 결과 대기중"
        Me.txtRsltDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsResult
        '
        Me.txtSmsResult.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsResult.Location = New System.Drawing.Point(128, 112)
        Me.txtSmsResult.Name = "txtSmsResult"
        Me.txtSmsResult.Size = New System.Drawing.Size(224, 23)
        Me.txtSmsResult.TabIndex = 6
        Me.txtSmsResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSendDate
        '
        Me.txtSendDate.BackColor = System.Drawing.Color.Transparent
        Me.txtSendDate.Location = New System.Drawing.Point(128, 144)
        Me.txtSendDate.Name = "txtSendDate"
        Me.txtSendDate.Size = New System.Drawing.Size(224, 23)
        Me.txtSendDate.TabIndex = 8
        Me.txtSendDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemberName
        '
        Me.txtMemberName.BackColor = System.Drawing.Color.Transparent
        Me.txtMemberName.Location = New System.Drawing.Point(128, 48)
        Me.txtMemberName.Name = "txtMemberName"
        Me.txtMemberName.Size = New System.Drawing.Size(224, 23)
        Me.txtMemberName.TabIndex = 2
        Me.txtMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmsSendDiv
        '
        Me.txtSmsSendDiv.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsSendDiv.Location = New System.Drawing.Point(128, 80)
        Me.txtSmsSendDiv.Name = "txtSmsSendDiv"
        Me.txtSmsSendDiv.Size = New System.Drawing.Size(224, 23)
        Me.txtSmsSendDiv.TabIndex = 4
        Me.txtSmsSendDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 272)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "전송 메시지:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "발신 번호:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "수신 번호:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "전송 확인 일시:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "결과:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "전송 일시:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "이름:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(16, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "구분:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgMMS
        '
        Me.imgMMS.ImageStream = CType(resources.GetObject("imgMMS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMMS.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMMS.Images.SetKeyName(0, "BirthDay1.jpg")
        Me.imgMMS.Images.SetKeyName(1, "BirthDay2.jpg")
        Me.imgMMS.Images.SetKeyName(2, "Chuseok1.jpg")
        Me.imgMMS.Images.SetKeyName(3, "Chuseok2.jpg")
        Me.imgMMS.Images.SetKeyName(4, "Entrance1.jpg")
        Me.imgMMS.Images.SetKeyName(5, "Entrance2.jpg")
        Me.imgMMS.Images.SetKeyName(6, "Graduate1.jpg")
        Me.imgMMS.Images.SetKeyName(7, "Graduate2.jpg")
        Me.imgMMS.Images.SetKeyName(8, "NewYear1.jpg")
        Me.imgMMS.Images.SetKeyName(9, "NewYear2.jpg")
        Me.imgMMS.Images.SetKeyName(10, "Open1.jpg")
        Me.imgMMS.Images.SetKeyName(11, "Summer1.jpg")
        Me.imgMMS.Images.SetKeyName(12, "Winter1.jpg")
        Me.imgMMS.Images.SetKeyName(13, "XMas1.jpg")
        Me.imgMMS.Images.SetKeyName(14, "XMas2.jpg")
        Me.imgMMS.Images.SetKeyName(15, "BirthDay3.jpg")
        Me.imgMMS.Images.SetKeyName(16, "BirthDay4.jpg")
        Me.imgMMS.Images.SetKeyName(17, "CancelLecture1.jpg")
        Me.imgMMS.Images.SetKeyName(18, "CancelLecture2.jpg")
        Me.imgMMS.Images.SetKeyName(19, "Entrance3.jpg")
        Me.imgMMS.Images.SetKeyName(20, "Entrance4.jpg")
        Me.imgMMS.Images.SetKeyName(21, "NewReg1.jpg")
        Me.imgMMS.Images.SetKeyName(22, "NewReg2.jpg")
        Me.imgMMS.Images.SetKeyName(23, "Open2.jpg")
        Me.imgMMS.Images.SetKeyName(24, "Open3.jpg")
        Me.imgMMS.Images.SetKeyName(25, "SpecialLecture1.jpg")
        Me.imgMMS.Images.SetKeyName(26, "SpecialLecture2.jpg")
        Me.imgMMS.Images.SetKeyName(27, "Summer2.jpg")
        Me.imgMMS.Images.SetKeyName(28, "Summer3.jpg")
        Me.imgMMS.Images.SetKeyName(29, "Summer4.jpg")
        '
        'frmSmsMMSDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(530, 436)
        Me.Controls.Add(Me.VistaPanel3)
        Me.Name = "frmSmsMMSDetail"
        Me.Text = "메세지 자세히 보기"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel3, 0)
        Me.VistaPanel3.ResumeLayout(False)
        Me.VistaPanel3.PerformLayout()
        CType(Me.picMMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel3 As NControlLibrary3.VistaControls.NgPanel
    Friend WithEvents txtSmsMsg As System.Windows.Forms.TextBox
    Friend WithEvents txtCallBack As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.Label
    Friend WithEvents txtRsltDate As System.Windows.Forms.Label
    Friend WithEvents txtSmsResult As System.Windows.Forms.Label
    Friend WithEvents txtSendDate As System.Windows.Forms.Label
    Friend WithEvents txtMemberName As System.Windows.Forms.Label
    Friend WithEvents txtSmsSendDiv As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents picMMS As System.Windows.Forms.PictureBox
    Friend WithEvents imgMMS As System.Windows.Forms.ImageList
End Class
