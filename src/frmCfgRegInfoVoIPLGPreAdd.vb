' Edits one VoIP phone registration for the current company, where an index of zero means a new
' entry and any other value loads that entry for editing. The constructor fixes the index and the
' insert flag, Load fills the provider list and pulls the stored record if one exists, and OK runs
' validation, then save, then the success message and work log in that order. The password is
' decrypted on load and encrypted again on save with the same key string.
Imports NControlLibrary3.DF
Imports NControlLibrary3

Public Class frmCfgRegInfoVoIPLGPreAdd

#Region "공통 선언부"

    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            dtDataTable = fnGetExecProcSELECT("SP_Company_Cfg_Voip_SELECT_FOR_Modify" _
                , New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY) _
                , New SqlClient.SqlParameter("@VoipIdx", intIdx))

            If dtDataTable.Rows.Count > 0 Then
                ' If several rows come back, each overwrites the controls, so the last row's
                ' values are the ones shown.
                For Each dtRow As DataRow In dtDataTable.Rows
                    fnSetComboIdx(cboServiceProvider, dtRow("ServiceProvider"))
                    txtVoIpPhoneNumber.Text = dtRow("PhoneNumber").ToString
                    txtOriginalNumber.Text = dtRow("OriginalNumber").ToString
                    txVoIpPwd.Text = DF.fnReturnDecrypt(dtRow("PhonePwd"), "YOUR_ENCRYPTION_KEY")
                Next
            Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Function lfnSave() As Boolean
        Dim intReturn As Integer = 0
        lfnSave = False
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            With cmdSQL
                .CommandType = System.Data.CommandType.StoredProcedure
                .CommandText = "SP_Company_Cfg_Voip_INSERT"

                With .Parameters
                    .Clear()
                    ' The same insert procedure serves both new and edited entries; a zero VoipIdx
                    ' is what marks a new one.
                    .Add("@CompanyKey", System.Data.SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@VoipIdx", System.Data.SqlDbType.Int).Value = intIdx
                    ' The provider is always saved as "LG", whatever the combo box shows.
                    .Add("@ServiceProvider", System.Data.SqlDbType.VarChar).Value = "LG"
                    .Add("@PhoneNumber", System.Data.SqlDbType.VarChar).Value = txtVoIpPhoneNumber.fnGetOnlyNumber
                    ' An original number with fewer than 9 digits falls back to the VoIP number,
                    ' so "1234" (4 digits) is stored as the phone number's digits instead.
                    .Add("@OriginalNumber", System.Data.SqlDbType.VarChar).Value = IIf(txtOriginalNumber.fnGetOnlyNumber.Length() < 9, txtVoIpPhoneNumber.fnGetOnlyNumber, txtOriginalNumber.fnGetOnlyNumber)
                    .Add("@PhonePwd", System.Data.SqlDbType.VarChar).Value = DF.fnReturnEncrypt(txVoIpPwd.Text, "YOUR_ENCRYPTION_KEY")
                End With

                strConn.Open()
                '=============================================
                intReturn = .ExecuteScalar() ' 저장 후 인덱스 반환
                '=============================================
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            strConn.Close()
        End Try

        ' A positive index means success and a negative one is reported; zero, which is also what
        ' remains after an exception, returns False with no further report.
        Select Case intReturn
            Case Is > 0 : lfnSave = True
            Case 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, intReturn, "")
        End Select

    End Function

    Private Function lfnDataVelidate() As Boolean
        Dim blnValid As Boolean = True

        ' Checks stop at the first failure, so only one error message is shown at a time.
        blnValid = txtVoIpPhoneNumber.fnValidInput("전화번호", "를")
        If blnValid = False Then Return False

        blnValid = DF.fnValidTextBox(txVoIpPwd, "비밀번호")
        If blnValid = False Then Return False

        Return blnValid
    End Function
#End Region

    Sub New(ByVal inIdx As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intIdx = inIdx
        ' Every later branch between insert and update depends on this flag.
        isInsert = (inIdx = 0)
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            cboServiceProvider.Items.Clear()
            cboServiceProvider.Items.Add(New CodeItems("삼성070", "SS"))
            cboServiceProvider.Items.Add(New CodeItems("LG U+", "LG"))
            cboServiceProvider.SelectedIndex = 0

            ' This is set before the existing record loads, so it is already True while the
            ' controls are being filled.
            isFormLoadComplete = True

            If Not isInsert Then lfnUpdateInfo()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)

        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Guest 사용 불가 체크
        If mdGlobalVars.VAR_IS_GUEST = True Then
            fnMessageBox(MessageType.GuestCantAction, "")
            Exit Sub
        End If

        ' The button stays disabled during validation and save so a second click cannot submit
        ' twice, and each path out re-enables it.
        btnOK.Enabled = False

        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        Dim blnValid As Boolean = lfnSave()

        If blnValid Then ' 정상적으로 Update됨
            DF.fnShowMsg(IIf(isInsert, DF.MessageList.InsertSuccess, DF.MessageList.ModifySuccess))
            ' 로그 적재
            fnAddWorking(Me.Text, IIf(isInsert, WorkingLogDiv.Insert, WorkingLogDiv.Update), txtVoIpPhoneNumber.Text)

            ' Setting DialogResult on a modally shown form closes it, and only a successful save
            ' reaches this point.
            Me.DialogResult = DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub

End Class
