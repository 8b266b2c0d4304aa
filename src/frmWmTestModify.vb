''' <summary>
''' Shows one stored test result, chosen by the index given to the constructor, and lets the user
''' change only its memo. On load, a stored procedure fills the name, dates, memo and member; OK
''' sends the memo to another procedure, logs the change and returns OK to the caller.
''' </summary>
Public Class frmWmTestModify

    Private Sub frmPlanusAttriCheckResult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateInfo_WmTestResult()
    End Sub

    Private Sub UpdateInfo_WmTestResult()
        Dim dRow As DataRow
        Try
            Me.Cursor = Cursors.WaitCursor

            dtDataTable = fnGetExecProcSELECT(Me.Text, _
                                              "SP_WiseMentor_TestResult_SELECT_FOR_Modify" _
                                                , New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY) _
                                                , New SqlClient.SqlParameter("@WmTestIdx", intIdx))
            If dtDataTable.Rows.Count > 0 Then
                ' With several rows, each row overwrites the fields, so the last row stays shown;
                ' with no rows, the controls keep their designer values.
                For Each dRow In dtDataTable.Rows
                    txtWmTestName.Text = dRow("WmTestName")
                    txtRegDate.Text = dRow("RegDate")
                    txtEndDate.Text = dRow("EditDate")
                    txtEtcMemo.Text = dRow("EtcMemo")
                    UcMemberNamePanel1.SetMemberCode = dRow("MemberIdx")
                Next dRow
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '검사 메모 수정 
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_WiseMentor_TestResult_INSERT"
                With .Parameters
                    ' Clearing removes any parameters left over from an earlier use of the same
                    ' command object.
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@WmTestIdx", SqlDbType.Int).Value = intIdx
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = txtEtcMemo.Text
                End With
                strConn.Open()
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
            ' Leaving here skips the message, the log and the dialog result, but Finally still
            ' closes the connection.
            Exit Sub
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        fnShowMsg(MessageList.MsgModify)

        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "메모수정/" & UcMemberNamePanel1.fnGetMemberName)
        ' Setting DialogResult closes a modal form and tells the caller the save succeeded.
        Me.DialogResult = DialogResult.OK
    End Sub

    Public Sub New(ByVal InWmTestIdx As Integer)
        InitializeComponent()
        ' This is stored before Load runs, so the lookup on load uses this index.
        intIdx = InWmTestIdx
    End Sub
End Class
