' Dialog form that adds or edits one VoIP phone entry for the current company, chosen by the index
' passed to the constructor. On load it fills the provider list and, when editing, reads the
' stored entry to prefill the fields, decrypting its password. Pressing OK rejects guests,
' validates the phone number and password, then calls the insert procedure with the password
' encrypted under the same key string. The dialog closes with OK only when that call reports a
' positive result.
Imports NControlLibrary3
Imports NControlLibrary3.DF
Imports System.Data.SqlClient

Public Class frmCfgRegInfoVoIPAdd
    Inherits RaldeLin.frm1ShowDialogParent
    ''' <summary>
    ''' Index of the entry being edited, or zero when adding; it is sent to both stored procedures.
    ''' </summary>
    Dim intIdx As Integer

    ''' <summary>
    ''' Set once in the constructor; decides whether Load reads existing data and which completion
    ''' message and log kind follow a save.
    ''' </summary>
    Dim isInsert As Boolean
    Private Sub lfnUpdateInfo()
        Try
            Cursor = Cursors.WaitCursor
            dtDataTable = fnGetExecProcSELECT("SP_Company_Cfg_Voip_SELECT_FOR_Modify", _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                              New SqlClient.SqlParameter("@VoipIdx", intIdx))

            ' If several rows return, the last row's values stay in the controls; no rows reports
            ' an error and leaves the defaults.
            If dtDataTable.Rows.Count > 0 Then
                For Each drData As DataRow In dtDataTable.Rows
                    fnSetComboIdx(Me.cboServiceProvider, drData("ServiceProvider"))
                    Me.txtVoIpPhoneNumber.Text = drData("PhoneNumber").ToString()
                    txVoIpPwd.Text = fnReturnDecrypt(drData("PhonePwd"), "TALNEMEX")
                Next
            Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
                Exit Sub
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' The procedure's scalar reply decides the outcome: positive gives True, zero gives False
    ''' silently, and negative gives False with an error report. An exception leaves intResult at 0,
    ''' so it returns False without a second report.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim isResult As Boolean = False
        Dim intResult As Integer = 0

        Try
            Cursor = Cursors.WaitCursor

            'ADO 초기화
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Cfg_Voip_INSERT"

            With cmdSQL.Parameters
                .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@VoipIdx", SqlDbType.Int).Value = Me.intIdx
                .Add("@ServiceProvider", SqlDbType.VarChar).Value = "SS"
                .Add("@PhoneNumber", SqlDbType.VarChar).Value = Me.txtVoIpPhoneNumber.fnGetOnlyNumber
                .Add("@PhonePwd", SqlDbType.VarChar).Value = fnReturnEncrypt(Me.txVoIpPwd.Text, "TALNEMEX")
            End With

            strConn.Open()

            intResult = cmdSQL.ExecuteScalar()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            ' Closing in Finally releases the connection even when execution fails.
            strConn.Close()
        End Try

        Select Case intResult
            Case Is > 0
                isResult = True
            Case 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, intResult, "")
        End Select

        Return isResult
    End Function

    ''' <summary>
    ''' Stops at the first failed check, so only one message is shown.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim isResult As Boolean = True

        isResult = Me.txtVoIpPhoneNumber.fnValidInput("전화번호", "를")
        If isResult = False Then Return False

        isResult = fnValidTextBox(Me.txVoIpPwd, "비밀번호")
        If isResult = False Then Return False

        Return isResult
    End Function


    Public Sub New(ByVal inIdx As Integer)
        Me.InitializeComponent()
        Me.intIdx = inIdx
        Me.isInsert = (inIdx = 0)
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.cboServiceProvider.Items.Clear()
            Me.cboServiceProvider.Items.Add(New CodeItems("삼성070", "SS"))
            Me.cboServiceProvider.Items.Add(New CodeItems("LG U+", "LG"))

            Me.cboServiceProvider.SelectedIndex = 0
            
            isFormLoadComplete = True

			' The provider list is filled first, so fnSetComboIdx can find the stored provider
			' among the items.
			If isInsert = False Then lfnUpdateInfo()

		Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
		If VAR_IS_GUEST Then
			fnMessageBox(DF.MessageType.AUTHORIZE_ERROR, "")
			Exit Sub
		End If

		' Disabled to block repeated clicks while saving; it is re-enabled on validation failure
		' and at the end.
		Me.btnOK.Enabled = False

        If lfnDataVelidate() = False Then
            Me.btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() = True Then
            DF.fnShowMsg(IIf(isInsert, DF.MessageList.SAVE_COMPLETE, DF.MessageList.UPDATE_COMPLETE))
            fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), Me.txtVoIpPhoneNumber.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

        Me.btnOK.Enabled = True
    End Sub
End Class
