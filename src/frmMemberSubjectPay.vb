' Shows and updates the payment period of one member's subject enrollment in a dialog. The
' constructor stores the member and enrollment keys. The load handler fills the monthly-day combo
' and calls lfnUpdateInfo, which runs the select procedure and copies the returned row into the
' controls. OK runs the validation, then lfnSave sends the new end date, pay-mode flag and monthly
' day to the update procedure under the same two keys. A positive scalar result counts as success,
' logs the change and closes the dialog with OK.
Imports System.Data.SqlClient
Imports NControlLibrary3.DF
Public Class frmMemberSubjectPay
    ''' <summary>
    ''' Member key from the constructor, passed unchanged to both stored procedures and to the
    ''' member name panel.
    ''' </summary>
    Private intMemberIdx As Integer = 0
    Private intMemberSubjectIdx As Integer = 0

    ''' <summary>
    ''' 기본정보 반환
    ''' </summary>  
    ''' <remarks></remarks>
    Private Sub lfnUpdateInfo()
        ' Loading and displaying sit in two Try blocks so the connection is closed in Finally
        ' before any control is touched.
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Subject_SELECT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                .Add("@MemberSubjectIdx", SqlDbType.Int).Value = intMemberSubjectIdx
            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()

            strConn.Open()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Every row writes to the same controls, so if several rows come back the last one
                ' is what is shown.
                For Each dr As DataRow In dtDataTable.Rows
                    txtSubject.Text = dr("Subject").ToString
                    txtPayDate.Text = fnFormatDate(CType(dr("StartDate"), DateTime)) & "~" & fnFormatDate(CType(dr("EndDate"), DateTime))
                    ' The proposed new end date is one month after the stored end date, and the
                    ' user may change it before saving.
                    dtpPayDateNew.Value = CType(dr("EndDate"), DateTime).AddMonths(1)

                    rdoPaydate.Checked = CType(dr("PayDateTF"), Boolean)
                    ' The two radio buttons mirror the same bit column, one checked for True and
                    ' the other for False.
                    rdoPayday.Checked = Not dr("PayDateTF")
                    fnSetComboIdx(cboMonthlyDay, dr("MonthlyDay"))
                Next
            Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intIdx, "결과 없음")
            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 데이타 저장
    ''' </summary>  
    ''' <remarks></remarks>
    Private Function lfnSave() As Boolean
        Dim bSucess As Boolean = False
        Dim rtnval As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Subject_UPDATE_FOR_Pay"


            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                .Add("@MemberSubjectIdx", SqlDbType.Int).Value = intMemberSubjectIdx
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpPayDateNew.Value
                .Add("@PayDateTF", SqlDbType.Bit).Value = rdoPaydate.Checked
                .Add("@MonthlyDay", SqlDbType.Int).Value = fnComboData(cboMonthlyDay)
            End With


            strConn.Open()
            ' If this call or anything before it throws, rtnval stays 0, so the Select below
            ' returns False without a second report.
            rtnval = cmdSQL.ExecuteScalar()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' A positive result means success, zero fails without any message, and a negative value is
        ' reported together with the procedure name.
        Select Case rtnval
            Case Is > 0
                bSucess = True
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, rtnval, "")
        End Select

        Return bSucess
    End Function

    ''' <summary>
    ''' 데이타 유효성 체크
    ''' </summary>  
    ''' <remarks></remarks>
    Private Function lfnDataVelidate() As Boolean
        Dim bSucess As Boolean = True

        Return bSucess
    End Function

    Public Sub New(ByVal inMemberIdx As Integer, ByVal inMemberSubjectIdx As Integer)
        InitializeComponent()

        intMemberIdx = inMemberIdx
        intMemberSubjectIdx = inMemberSubjectIdx
        isInsert = False
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fnSetComboDay(cboMonthlyDay)

            isFormLoadComplete = True

            'DB에서 정보 구함
            UcMemberNamePanel1.SetMemberCode = intMemberIdx
            lfnUpdateInfo()

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub rdoPayday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPayday.CheckedChanged
        ' The day of month can only be edited when the pay-day option is selected; choosing the
        ' pay-date option disables the combo.
        cboMonthlyDay.Enabled = rdoPayday.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabling the button stops a second click from saving twice while the call runs; it is
        ' enabled again on every path.
        btnOK.Enabled = False
        If Not lfnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() Then
            fnShowMsg(MessageList.MsgModify)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, txtSubject.Text & " 다음납부일:" & fnFormatDate(dtpPayDateNew.Value))

            ' Setting DialogResult closes a modally shown form and tells the caller that the save
            ' succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True
    End Sub

End Class
