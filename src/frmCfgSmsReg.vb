Imports NControlLibrary3
Imports NControlLibrary3.DF

''' <summary>
''' Edits one automatic SMS setting of frmCfgSms's list; the list row's Tag (SmsDiv) picks it.
''' </summary>
Public Class frmCfgSmsReg
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' The SmsDiv key taken from the constructor's tag. It picks the same setting row both when
    ''' loading and when saving, and it does not change while the dialog is open.
    ''' </summary>
    Private strSmsDiv As String = ""

    ''' <summary>
    ''' Fills the controls from SP_Company_AutoSms_SELECT_FOR_Modify for this company and SmsDiv. An
    ''' empty result is reported as an error, and the controls keep their designer values.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        Try
            Cursor = Cursors.WaitCursor
            dtDataTable = fnGetExecProcSELECT("SP_Company_AutoSms_SELECT_FOR_Modify", _
                                              New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                              New SqlClient.SqlParameter("@SmsDiv", strSmsDiv))

            If dtDataTable.Rows.Count > 0 Then
                ' If several rows come back, each row overwrites the controls, so the last row is
                ' what the user sees.
                For Each drData As DataRow In dtDataTable.Rows
                    lblSmsDivText.Text = drData("SmsDivText").ToString
                    chkUseTF.Checked = CBool(drData("UseTF"))
                    rdoDirectSend.Checked = CBool(drData("DirectSendTF"))
                    ' Both radio buttons are set from the same flag, so exactly one of them is
                    ' checked after loading.
                    rdoTimeSend.Checked = Not CBool(drData("DirectSendTF"))
                    ' SendTime holds only a time of day. It is joined to today's date so that
                    ' CDate gives a full DateTime the picker accepts; for example "08:30" becomes
                    ' today at 08:30. An empty SendTime leaves the picker as it was.
                    If drData("SendTime").ToString.Length > 0 Then dtpSendTime.Value = CDate(Today.ToString("yyyy-MM-dd ") & drData("SendTime").ToString)
                    txtMessage.Text = drData("Message").ToString
                    txtCallBack.SetNumber = drData("CallBack").ToString
                    fnSetComboIdx(cboReceiverDiv, drData("ReceiverDiv").ToString)
                Next
            Else
                fnErrorReport(Me.Text, "SP_Company_AutoSms_SELECT_FOR_Modify", strSmsDiv, "결과 없음")
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sends the edited values to SP_Company_AutoSms_UPDATE and returns True only when the scalar
    ''' result is above 0. If an exception is thrown, intResult stays 0, so the function returns
    ''' False after the Catch has reported the error.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim intResult As Integer = 0

        Try
            Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_AutoSms_UPDATE"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@SmsDiv", SqlDbType.VarChar).Value = strSmsDiv
                .Add("@UseTF", SqlDbType.Bit).Value = chkUseTF.Checked
                .Add("@DirectSendTF", SqlDbType.Bit).Value = rdoDirectSend.Checked
                ' A direct send stores an empty time. A timed send stores a 24-hour "HH:mm" value,
                ' so 2:30 PM is sent as "14:30", the same form lfnUpdateInfo reads back.
                .Add("@SendTime", SqlDbType.VarChar).Value = IIf(rdoDirectSend.Checked, "", dtpSendTime.Value.ToString("HH:mm"))
                .Add("@Message", SqlDbType.VarChar).Value = txtMessage.Text
                .Add("@CallBack", SqlDbType.VarChar).Value = txtCallBack.fnGetOnlyNumber
                .Add("@ReceiverDiv", SqlDbType.VarChar).Value = fnComboData(cboReceiverDiv)
            End With

            strConn.Open()
            intResult = cmdSQL.ExecuteScalar()

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            ' The connection is closed in Finally, so it is released whether or not the call
            ' threw.
            strConn.Close()
        End Try

        ' A positive result means saved. A result of 0 fails without a message. Any other value is
        ' reported together with the procedure name.
        Select Case intResult
            Case Is > 0
                Return True
            Case 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, intResult, "")
        End Select

        Return False
    End Function

    ''' <summary>
    ''' Returns False as soon as a check fails. The message box is checked first, then the receiver
    ''' combo, which gets a warning and the focus.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        If fnValidTextBox(txtMessage, "메세지") = False Then Return False

        If fnComboData(cboReceiverDiv).ToString.Length = 0 Then
            fnMessageBox(DF.MessageType.Warning, "받는 사람을 선택하세요.")
            cboReceiverDiv.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' tag is the SmsDiv of the row chosen in the list. isInsert is set to False because this
    ''' dialog only edits an existing setting.
    ''' </summary>
    Public Sub New(ByVal tag As Object)
        InitializeComponent()
        strSmsDiv = CStr(tag)
        isInsert = False
    End Sub

    ''' <summary>
    ''' The receiver combo is filled before lfnUpdateInfo runs, so that fnSetComboIdx can find the
    ''' stored ReceiverDiv among its items.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fnSetComboSmsReceiverDiv(cboReceiverDiv)
            lfnUpdateInfo()
            isFormLoadComplete = True
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub rdoDirectSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDirectSend.CheckedChanged
        ' A send time is only asked for when the notice is not sent at once.
        dtpSendTime.Enabled = Not rdoDirectSend.Checked
    End Sub

    ''' <summary>
    ''' Guests are stopped before anything else. The button stays disabled while validating and
    ''' saving, and is enabled again on every path. DialogResult OK is set only after a successful
    ''' save and the work log entry.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If VAR_IS_GUEST Then
            fnMessageBox(DF.MessageType.MsgGuestPermission, "")
            Exit Sub
        End If

        btnOK.Enabled = False

        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() = True Then
            DF.fnShowMsg(DF.MessageList.MsgModify)
            fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "자동 SMS 설정:" & lblSmsDivText.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub
End Class
