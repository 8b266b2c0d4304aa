' A form for adding or editing one member's point entry. The constructor picks the mode: a point
' index of 0 means a new entry, any other value means the form loads that entry when it opens.
' Reads and writes go through stored procedures, using the shared command, adapter, table and
' connection objects. Only the OK button path validates, saves, logs the work and returns OK as
' the dialog result.
Imports System.Data.SqlClient
Imports NControlLibrary3

Public Class frmMemberPointReg

    Private intMemberIdx As Integer = 0
    ''' <summary>
    ''' Zero marks a new entry; any other value selects an existing row, for both loading and
    ''' saving.
    ''' </summary>
    Private intPointIdx As Integer = 0

    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Point_SELECT_FOR_Modify"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                    .Add("@PointIdx", SqlDbType.Int).Value = intPointIdx
                End With
            End With
            '=> sql 문 설정
            da.SelectCommand = cmdSQL

            ' Fill appends rows, so the table is cleared first to keep an earlier load from
            ' leaking into this one.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' The connection is closed whether or not the fill succeeded.
            strConn.Close()
        End Try
        Try
            ' If several rows come back, each one overwrites the controls, so the last row wins.
            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows
                    dtpRegDate.Value = dr("RegDate")
                    ' The amount is shown without its sign, and the radio buttons carry the sign.
                    ' For example, a stored -300 shows as 300 with rdoMinus checked.
                    txtPoint.Text = Math.Abs(dr("MemberPoint"))
                    txtMemo.Text = dr("EtcMemo").ToString
                    rdoPlus.Checked = dr("MemberPoint") >= 0
                    rdoMinus.Checked = Not rdoPlus.Checked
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

    Private Function lfnSave() As Boolean
        Dim intResult As Integer
        Dim return_value As Boolean = False
        intResult = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Point_INSERT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                    .Add("@PointIdx", SqlDbType.Int).Value = intPointIdx
                    .Add("@RegDate", SqlDbType.DateTime).Value = dtpRegDate.Value
                    ' The sign comes only from the radio buttons. Entering 500 with minus
                    ' selected, or entering -500 with minus selected, both send -500.
                    .Add("@MemberPoint", SqlDbType.Int).Value = Math.Abs(CInt(txtPoint.MoneyValue)) * IIf(rdoPlus.Checked, 1, -1)
                    .Add("@EtcMemo", SqlDbType.VarChar).Value = txtMemo.Text
                End With
            End With

            strConn.Open()
            ' If the call throws, intResult stays 0.
            intResult = cmdSQL.ExecuteScalar()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' A positive result means success. Zero fails without another report, since an exception
        ' was already reported. Any other value is reported along with its code.
        Select Case intResult
            Case Is > 0
                return_value = True
            Case 0
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intResult, "")
        End Select
        Return return_value
    End Function

    Private Function lfnDataVelidate() As Boolean
        Dim booResult As Boolean = True
        booResult = DF.fnValidTextBox(txtPoint, "포인트")
        If Not booResult Then Return False
        booResult = DF.fnValidTextBox(txtMemo, "내역")
        If Not booResult Then Return False
        ' A zero amount is rejected even after the text-box check passes.
        If txtPoint.MoneyValue = 0 Then
            fnMessageBox(DF.MessageType.Info, "포인트를 입력해주세요.")
            Return False
        End If
        Return booResult
    End Function
    Sub New(ByVal inMemberIdx As Integer, ByVal inPointIdx As Integer)

        InitializeComponent()
        intMemberIdx = inMemberIdx
        intPointIdx = inPointIdx
        ' Insert mode is decided once, here, and it drives both loading and the success message.
        isInsert = intPointIdx = 0
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            UcMemberNamePanel1.SetMemberCode = intMemberIdx
            isFormLoadComplete = True
            ' Only an existing entry is loaded; a new entry starts from the form's default values.
            If Not isInsert Then lfnUpdateInfo()
            txtPoint.Focus()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The button stays disabled while validating and saving, so repeated clicks cannot submit
        ' twice. Every path turns it back on.
        btnOK.Enabled = False
        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If
        If Me.lfnSave Then
            fnShowMsg(IIf(isInsert, MessageList.MsgNewAdd, MessageList.MsgModify))
            FUNC_REPORT.fnAddWorking(Me.Text, IIf(isInsert, FUNC_REPORT.WorkingLogDiv.Insert, FUNC_REPORT.WorkingLogDiv.Update), txtPoint.MoneyValue & ":" & txtMemo.Text)
            ' The OK dialog result is set only after a successful save, so the caller can tell a
            ' saved entry from a cancelled one.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True
    End Sub

End Class
