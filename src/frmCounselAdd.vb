' Lets a user enter a new counseling record for one member or edit an existing one, and shows a
' side panel for paging through that member's recent records. On load it fills the fixed code
' lists and reads the recent records into Array. It then either loads the record picked by index
' or fills in defaults for a new entry. Array, intCurrentIdx and intMaxIdx are shared by the load
' logic, the Prev/Next handlers and sbUpdateButtonStatus, so the paging range must be set before
' any paging happens. The OK handler sends every field to one insert-or-update stored procedure
' and closes the dialog with OK only when a row is affected.
Imports System.Data
Imports System.Data.SqlClient
Imports NControlLibrary3.DF
Imports NControlLibrary3
Imports RaldeLin.mdCommonFunction
Imports Suprema
Imports System.Drawing

Public Class frmCounselAdd
    Inherits frm1ShowDialogParent

    ''' <summary>
    ''' The member whose records are read and saved; every constructor sets it.
    ''' </summary>
    Private strMemberCode As String = ""
    Private blnEnterCounselTF As Boolean = False
    Private intCounselIdx As Integer = 0
    ''' <summary>
    ''' Recent records as CodeItems: TextData holds the counseling text, CodeData holds the category
    ''' plus the formatted registration date, and CodeData2 holds the record index.
    ''' </summary>
    Private Array As New ArrayList
    ''' <summary>
    ''' Highest Array index the panel may page to, or -1 when there is nothing to show. It is one
    ''' lower than the last index when the last entry is the record being edited.
    ''' </summary>
    Private intMaxIdx As Integer = 0
    ''' <summary>
    ''' Record index of the last entry in Array, compared with intCounselIdx to leave the edited
    ''' record out of the panel.
    ''' </summary>
    Private intMaxCounselIdx As Integer = 0
    Private intCurrentIdx As Integer = 0
    ''' <summary>
    ''' Reservation flag and date from the last row the recent-record query returned; only used to
    ''' prefill a new entry.
    ''' </summary>
    Private blnCounselRevTF As Boolean = False
    Private dtCounselRevDate As Date
    Public Sub New(ByVal InMemberCode As String)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' 초기화 코드를 InitializeComponent() 호출 뒤에 추가하세요.
        strMemberCode = InMemberCode
    End Sub
    Public Sub New(ByVal InMemberCode As String, ByVal InEnterCounselTF As Boolean)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' 초기화 코드를 InitializeComponent() 호출 뒤에 추가하세요.
        strMemberCode = InMemberCode
        blnEnterCounselTF = InEnterCounselTF
    End Sub
    ''' <summary>
    ''' Opens the dialog on an existing record, which switches the load logic to edit mode.
    ''' </summary>
    Public Sub New(ByVal InMemberCode As String, ByVal InCounselIdx As Integer)
        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' 초기화 코드를 InitializeComponent() 호출 뒤에 추가하세요.
        strMemberCode = InMemberCode
        intCounselIdx = InCounselIdx
    End Sub

    Private Sub frmCounselAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboCounselMethod.Items.Add(New CodeItems("개인 상담", "A"))
        cboCounselMethod.Items.Add(New CodeItems("전화 상담", "B"))
        cboCounselMethod.Items.Add(New CodeItems("방문 상담", "C"))
        cboCounselMethod.Items.Add(New CodeItems("인터넷", "D"))
        cboCounselMethod.Items.Add(New CodeItems("기타", "E"))
        cboCounselMethod.SelectedIndex = 0
        cboTargetName.Items.Add(New CodeItems("학생본인", "A"))
        cboTargetName.Items.Add(New CodeItems("어머니", "B"))
        cboTargetName.Items.Add(New CodeItems("아버지", "C"))
        cboTargetName.Items.Add(New CodeItems("동반", "D"))
        cboTargetName.Items.Add(New CodeItems("기타", "E"))
        cboTargetName.SelectedIndex = 0
        cboViewMode.Items.Add(New CodeItems("전체(모두 수정 가능)", "A"))
        cboViewMode.Items.Add(New CodeItems("전체(나만 수정 가능)", "B"))
        cboViewMode.Items.Add(New CodeItems("비공개", "C"))
        cboViewMode.SelectedIndex = 0
        ' As frmMemberCounselReg: the category list is filled before a stored record is loaded, and
        ' the panel shows the member.
        fnSetComboCounselDiv(cboCounselDiv, False)
        MemberNamePanel.SetMemberCode = strMemberCode

        GetRecentCounselIdx()

        ' A height of 708 makes room for the recent-record panel and 564 hides it. Paging starts
        ' at the last entry, so Next starts disabled.
        If Array.Count > 0 Then
            Me.Size = New Point(622, 708)
            pnlRecentCounsel.Visible = True
            intMaxIdx = Array.Count - 1
            intCurrentIdx = intMaxIdx

            intMaxCounselIdx = CInt((CType(Array(intMaxIdx), NControlLibrary3.CodeItems)).CodeData2)
            btnDateNext.ButtonEnabled = False
        Else
            Me.Size = New Point(622, 564)
            pnlRecentCounsel.Visible = False
            intMaxIdx = -1
        End If

        If intCounselIdx > 0 Then

            UpdateInfo_MemberCounsel()

            ' Example: three entries where the last is the one being edited gives intMaxIdx 1 and
            ' intCurrentIdx 1, so the panel shows the entry before it. With a single entry both
            ' become -1 and the panel is hidden below.
            If intMaxCounselIdx = intCounselIdx Then
                intMaxIdx -= 1
                intCurrentIdx -= 1
            End If
            If intCurrentIdx = 0 Then
                btnDateNext.ButtonEnabled = False
                btnDatePrev.ButtonEnabled = False
            Else
                btnDateNext.ButtonEnabled = False
            End If

            If intMaxIdx = -1 Then
                Me.Size = New Point(622, 564)
                pnlRecentCounsel.Visible = False
            Else
                fnUpdateInfo_MemberRecentCounsel(intCurrentIdx)
            End If

            chkSendSmsTF.Enabled = False
            chkSendSmsTF.Checked = False
        Else

            ' The teacher default depends on the setting: "A" uses the logged-in user's name,
            ' while "B" and "C" look up the member's teachers.
            Select Case My.Settings.INTERFACE_COUNSEL_TEACHER
                Case "A"
                    cboTeacher.Text = VAR_USER_NAME
                Case "B", "C"
                    UpdateInfo_Teacher()
            End Select

            ' The reservation is prefilled from the last recent row. Otherwise it defaults to
            ' unchecked and seven days from now.
            If blnCounselRevTF = True Then
                chkCounselReserve.Checked = True
                dtpCounselReserve.Enabled = True
                dtpCounselReserve.Value = dtCounselRevDate
            Else
                chkCounselReserve.Checked = False
                dtpCounselReserve.Enabled = False
                dtpCounselReserve.Value = Now.AddDays(7)
            End If

            ' With one entry (index 0) there is nothing to page to, so both buttons are off. With
            ' more entries only Prev is left enabled.
            Select Case intMaxIdx
                Case -1
                    Me.Size = New Point(622, 564)
                    pnlRecentCounsel.Visible = False
                Case 0
                    btnDateNext.ButtonEnabled = False
                    btnDatePrev.ButtonEnabled = False
                    fnUpdateInfo_MemberRecentCounsel(intCurrentIdx)
                Case Is >= 1
                    btnDateNext.ButtonEnabled = False
                    fnUpdateInfo_MemberRecentCounsel(intCurrentIdx)
            End Select

            chkSendSmsTF.Enabled = False
            chkSendSmsTF.Checked = False

        End If
        ' Scaling runs after the fixed size is chosen, so it applies to whichever height was set.
        fnScaleClientSize(Me)

    End Sub
    ''' <summary>
    ''' Rows are appended in the order the procedure returns them. The reservation values are
    ''' overwritten on each row, so the last row wins. On error the report is shown, Array keeps the
    ''' rows already read, and Finally closes the connection.
    ''' </summary>
    Private Sub GetRecentCounselIdx()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_3000_MEMBER_COUNSEL_SELECT_RECENT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@MemberCode", SqlDbType.VarChar).Value = strMemberCode
            End With

            dr = cmdSQL.ExecuteReader
            If dr.HasRows = True Then
                Do While dr.Read()
                    Array.Add(New CodeItems(dr("CounselText").ToString, dr("CounselDiv").ToString & " " & fnFormatDate(CDate(dr("RegDate").ToString)), dr("MemberCounselIdx").ToString))
                    blnCounselRevTF = CBool(dr("CounselReserveTF"))
                    dtCounselRevDate = CDate(dr("CounselDate").ToString)
                Loop
            End If
            dr.Close()

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Shows the entry at intIdx in the panel. Callers keep intIdx within 0..intMaxIdx by disabling
    ''' the buttons at the ends.
    ''' </summary>
    Private Function fnUpdateInfo_MemberRecentCounsel(ByVal intIdx As Integer) As Boolean
        txtPastCounsel.Text = CType(Array(intIdx), CodeItems).TextData
        txtPastCounselDate.Text = CType(Array(intIdx), CodeItems).CodeData
    End Function
    ''' <summary>
    ''' Sends the admin flag and user ID with the lookup. If several rows come back, the last one
    ''' fills the controls.
    ''' </summary>
    Private Sub UpdateInfo_MemberCounsel()
        Try
            Me.Cursor = Cursors.WaitCursor
            dtDataTable = fnGetExecProcSELECT("SP_3000_MEMBER_COUNSEL_SELECT", _
                New SqlClient.SqlParameter("@MemberCode", strMemberCode), _
                New SqlClient.SqlParameter("@MemberCounselIdx", intCounselIdx), _
                New SqlClient.SqlParameter("@AdminUserTF", VAR_IS_ADMIN), _
                New SqlClient.SqlParameter("@UserID", VAR_USER_ID))
            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows
                    cboCounselDiv.Text = dr.Item("CounselDiv")
                    cboCounselMethod.Text = dr.Item("CounselMethod")
                    dtpRegDate.Value = CType(dr.Item("RegDate").ToString, Date)
                    cboTeacher.Text = dr.Item("TeacherName")
                    cboTargetName.Text = dr.Item("TargetName")
                    nudTakeTime.Value = dr.Item("TakeTime")
                    txtCounsel.Text = dr.Item("CounselText").ToString
                    txtFeedBack.Text = dr.Item("CounselResult").ToString
                    usvImportant.Value = CType(dr.Item("Important").ToString, Integer)
                    fnSetComboIdx(cboViewMode, dr.Item("ViewMode"))
                    chkOnlineCommTF.Checked = dr.Item("OnlineCommTF")
                    ' For view mode "B", only an admin or the user who saved the record may save
                    ' changes; anyone else gets a disabled OK button.
                    If dr.Item("ViewMode") = "B" Then
                        If VAR_IS_ADMIN = False And dr.Item("UserID") <> VAR_USER_ID Then
                            btnOK.Enabled = False
                        End If
                    End If
                Next
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Setting "B" takes the ChiefTeacher column and "C" takes the Teacher column. If several rows
    ''' come back, the last one wins.
    ''' </summary>
    Private Sub UpdateInfo_Teacher()
        Try
            Me.Cursor = Cursors.WaitCursor
            dtDataTable = fnGetExecProcSELECT("SP_3000_MEMBER_COUNSEL_SELECT_TEACHERINFO", _
                New SqlClient.SqlParameter("@MemberCode", strMemberCode))
            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows
                    If My.Settings.INTERFACE_COUNSEL_TEACHER = "B" Then
                        cboTeacher.Text = dr.Item("ChiefTeacher")
                    ElseIf My.Settings.INTERFACE_COUNSEL_TEACHER = "C" Then
                        cboTeacher.Text = dr.Item("Teacher")
                    End If
                Next
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub chkCounselReserve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCounselReserve.CheckedChanged
        dtpCounselReserve.Enabled = chkCounselReserve.Checked
    End Sub
    ''' <summary>
    ''' The index can move out of range only through these handlers, and sbUpdateButtonStatus
    ''' disables the button at each end right after every move.
    ''' </summary>
    Private Sub btnDatePrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatePrev.Click
        intCurrentIdx -= 1
        fnUpdateInfo_MemberRecentCounsel(intCurrentIdx)
        sbUpdateButtonStatus()
    End Sub
    Private Sub btnDateNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateNext.Click
        intCurrentIdx += 1
        fnUpdateInfo_MemberRecentCounsel(intCurrentIdx)
        sbUpdateButtonStatus()
    End Sub
    ''' <summary>
    ''' Example: with intMaxIdx 2, index 0 disables only Prev, index 1 enables both, and index 2
    ''' disables only Next.
    ''' </summary>
    Private Sub sbUpdateButtonStatus()
        If intCurrentIdx = 0 Then
            btnDatePrev.ButtonEnabled = False
        Else
            btnDatePrev.ButtonEnabled = True
        End If

        If intCurrentIdx = intMaxIdx Then
            btnDateNext.ButtonEnabled = False
        Else
            btnDateNext.ButtonEnabled = True
        End If
    End Sub
    ''' <summary>
    ''' An empty counseling text stops the save before any database work.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtCounsel.TextLength = 0 Then
            MsgBox("상담 내용을 입력하세요.", MsgBoxStyle.Exclamation)
            txtCounsel.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_3000_MEMBER_COUNSEL_INSERT_UPDATE"

            With cmdSQL.Parameters
                .Clear()
                .Add("@MemberCode", SqlDbType.VarChar).Value = strMemberCode
                ' Zero asks the procedure for a new record; a positive index targets the loaded
                ' one. The log and message branch below uses the same test.
                .Add("@MemberCounselIdx", SqlDbType.Int).Value = intCounselIdx
                .Add("@CounselDiv", SqlDbType.VarChar).Value = cboCounselDiv.Text
                .Add("@CounselMethod", SqlDbType.VarChar).Value = cboCounselMethod.Text
                .Add("@TargetName", SqlDbType.VarChar).Value = cboTargetName.Text
                .Add("@TakeTime", SqlDbType.Int).Value = nudTakeTime.Value
                .Add("@CounselText", SqlDbType.VarChar).Value = txtCounsel.Text
                .Add("@CounselResult", SqlDbType.VarChar).Value = txtFeedBack.Text
                .Add("@TeacherName", SqlDbType.VarChar).Value = cboTeacher.Text
                .Add("@RegDate", SqlDbType.SmallDateTime).Value = dtpRegDate.Value
                .Add("@Important", SqlDbType.Int).Value = usvImportant.Value
                .Add("@OnlineCommTF", SqlDbType.Bit).Value = chkOnlineCommTF.Checked
                .Add("@ViewMode", SqlDbType.Char).Value = fnCodeCurrentCode(cboViewMode)
                .Add("@UserID", SqlDbType.VarChar).Value = VAR_USER_ID
                ' The reservation date is sent even when the box is unchecked, together with a
                ' false flag.
                .Add("@CounselRevTF", SqlDbType.Bit).Value = chkCounselReserve.Checked
                .Add("@CounselRevDate", SqlDbType.DateTime).Value = dtpCounselReserve.Value
            End With

            ' The dialog result is set only when at least one row was affected. Otherwise the form
            ' stays open with no message.
            If cmdSQL.ExecuteNonQuery > 0 Then
                If intCounselIdx > 0 Then
                    Call fnAddWorking(Me.Text, WorkingLogDiv.Update, "상담 수정", "")
                    Call fnShowMsg(MessageList.MsgModify, 2)
                Else
                    Call fnAddWorking(Me.Text, WorkingLogDiv.Insert, "상담 입력", "")
                    Call fnShowMsg(MessageList.MsgNewAdd, 2)
                End If
                Dim blnSendSmsTF As Boolean = chkSendSmsTF.Checked
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
