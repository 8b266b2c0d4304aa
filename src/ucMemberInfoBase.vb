' Shows one student's record in a user control. A member index comes from the search dialogs or
' the property setter, and lfnUpdateInfo loads it through a stored procedure into the text boxes,
' then refreshes the phone list and photo for the same index. A single connection, command,
' adapter and DataTable serve every query, so each call clears the parameters and the table before
' filling, and callers must finish reading rows before the next query runs. Grade changes and
' phone deletions are scalar stored-procedure calls whose integer result decides success, after
' which the display reloads and a work log entry is added.
Imports NControlLibrary3

Public Class ucMemberInfoBase

    '학생 리스트출력을위한 변수.
    Private strConn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString())
    ''' <summary>
    ''' One command shared by every query in the class; each method resets its type, text and
    ''' parameters before use.
    ''' </summary>
    Private cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand()
    Private da As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Shared result table, reused by both the member query and the phone query.
    ''' </summary>
    Private dtDataTable As New DataTable
    Private isFormLoadComplete As Boolean = False
    ''' <summary>
    ''' Zero means no member is shown; the modify and delete handlers exit on it.
    ''' </summary>
    Private intMemberIdx As Integer = 0
    ''' <summary>
    ''' Read from settings on Load; when False, the resident number is masked after its first
    ''' segment.
    ''' </summary>
    Private blnJuminShowTF As Boolean = False
    Private strMeText As String = "학생정보"

    ''' <summary>
    ''' Carries the newly selected member index so a host can follow the selection.
    ''' </summary>
    Public Event evMemberChange(sender As Object, e As EventArgs, intMemberIdx As Integer)


    ''' <summary>
    ''' Stores the index, notifies listeners, then fills the text boxes, phone list and photo, in
    ''' that order.
    ''' </summary>
    Private Sub lfnUpdateInfo(ByVal MemberIdx As Integer)
        intMemberIdx = MemberIdx
        ' Raised before any data loads, and also for zero, so listeners see the index while the
        ' old text is still showing.
        RaiseEvent evMemberChange(Me, New System.EventArgs, MemberIdx)

        ' Zero clears every field and the photo without querying.
        If intMemberIdx = 0 Then
            txtMemberName.Text = ""
            txtSchoolID.Text = ""
            txtLevel.Text = ""
            txtNickName.Text = ""
            txtJumin.Text = ""
            txtSex.Text = ""
            txtBirth.Text = ""
            txtAge.Text = ""
            txtAddress.Text = ""
            lvMemberTel.Items.Clear()
            txtStatus.Text = ""
            txtStatus.ResetForeColor()
            UcMemberPhoto1.SetMemberCode = intMemberIdx
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_SELECT_For_Modify"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            ' The adapter opens and closes the closed connection itself, so no explicit Open is
            ' needed here.
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Every row overwrites the same boxes, so with several rows the last one is what
                ' shows.
                For Each acRow As DataRow In dtDataTable.Rows
                    txtMemberName.Text = acRow("MemberName").ToString
                    txtStatus.Text = acRow("StatusText").ToString
                    ' ColorNumber is read as a packed ARGB integer for the status text colour.
                    txtStatus.ForeColor = Color.FromArgb(CInt(acRow("ColorNumber")))

                    txtSchoolID.Text = acRow("SchoolID").ToString
                    txtLevel.Text = acRow("GradeName").ToString
                    txtNickName.Text = acRow("NickName").ToString

                    ' With masking on, "123456-7654321" shows as "123456-*******"; a value without
                    ' a dash falls to the branch below.
                    If blnJuminShowTF = False And acRow("Jumin").ToString.Split("-").Length > 1 Then
                        txtJumin.Text = acRow("Jumin").ToString.Split("-")(0) & "-*******"
                    Else
                        ' Shown unmasked when longer than five characters, otherwise blank.
                        txtJumin.Text = IIf(acRow("Jumin").ToString.Length > 5, acRow("Jumin").ToString, "")
                    End If

                    ' ManTF True gives male ("남자"), anything else female ("여자").
                    txtSex.Text = IIf(acRow("ManTF") = True, "남자", "여자")
                    ' Year "2010", day "3/15", solar flag True gives "2010년 3월 15일(양)"; the slash
                    ' becomes the month marker.
                    txtBirth.Text = acRow("BrithYear").ToString & "년 " & acRow("BirthDay").ToString.Replace("/", "월 ") & "일" & IIf(acRow("BrithSunTF") = True, "(양)", "(음)")
                    ' Shortest real value, "2010년 1월 1일(양)", is 14 characters; an empty day gives
                    ' "2010년 일(양)" (10) and is cleared.
                    If txtBirth.Text.Length < 14 Then
                        txtBirth.Text = ""
                    End If

                    ' Counts the birth year as age one: born 2010, in 2024 gives 15; a gap of 100
                    ' years or more gives an empty age.
                    txtAge.Text = IIf(Now.Year - acRow("BrithYear") < 100, Now.Year - acRow("BrithYear") + 1, "")
                    ' A member born this year shows "2세" rather than "1세"; the empty case above
                    ' becomes just "세".
                    txtAge.Text = IIf(txtAge.Text = "1", "2", txtAge.Text) & "세"

                    ' Zip is shown in parentheses only when present, then both address lines
                    ' separated by a space.
                    txtAddress.Text = IIf(acRow("Zip").ToString.Length > 0, "(" & acRow("Zip").ToString & ") ", "") & acRow("Address1").ToString & " " & acRow("Address2").ToString
                    ' Keeps the two address lines apart, joined by a pipe, for the map button to
                    ' split.
                    txtAddress.Tag = acRow("Address1").ToString & "|" & acRow("Address2").ToString

                Next
            End If
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Must run after the rows above are read, because the phone query clears and refills the
        ' same table.
        fnUpdateList_MemberPhone(lvMemberTel)
        UcMemberPhoto1.SetMemberCode = intMemberIdx

    End Sub

    Private Sub fnUpdateList_MemberPhone(ByVal lvListItem As VistaControls.VistaList)

        Dim intTargetCount As Integer = -1

        Me.Cursor = Cursors.WaitCursor


        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Phone_SELECT"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx

            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try

            ' Suspends repainting while the list is cleared and refilled.
            lvListItem.BeginUpdate()

            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each acRow As DataRow In dtDataTable.Rows

                    ' Numbers of five characters or fewer are not listed.
                    If acRow("PhoneNumber").ToString.Length > 5 Then
                        With lvListItem.Items.Add(acRow("EtcMemo").ToString, 0)
                            .UseItemStyleForSubItems = False
                            .ImageIndex = 0
                            ' PhoneIdx in the Tag is what the delete button sends to the delete
                            ' procedure.
                            .Tag = acRow("PhoneIdx")
                            ' Second column holds the formatted number, read by Ctrl+C copy and by
                            ' the delete log text.
                            .SubItems.Add(DF.fnFormatPhoneNumber(acRow("PhoneNumber").ToString, True))
                            .SubItems.Add(acRow("PhoneDivText").ToString)
                        End With
                    End If

                Next
            End If

            lvListItem.EndUpdate()
        Catch ex As Exception
            ' Ends the update here too, so a failed fill does not leave the list frozen.
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Asks the server to update the current member's grade; True only when the procedure returns a
    ''' positive value.
    ''' </summary>
    Private Function fnChangeGrade() As Boolean
        Dim blnReturn As Boolean = False

        Dim intReturnValue As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_UPDATE_For_Grade"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@Memberidx", SqlDbType.Char).Value = intMemberIdx

            End With
            ' ExecuteScalar needs an open connection; the Finally block closes it on every path.
            strConn.Open()
            intReturnValue = cmdSQL.ExecuteScalar()
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' An exception leaves the result at 0, so it is reported again through Case Else; -101
        ' also logs the company key and member index.
        Select Case intReturnValue
            Case Is > 0
                blnReturn = True
            Case -101
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intReturnValue & "/" & VAR_COMPANY_KEY & "/" & intMemberIdx, "설정값오류")

            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intReturnValue, "")
        End Select

        Return blnReturn

    End Function

    ''' <summary>
    ''' Deletes one phone row for the given member; True for any result of zero or above.
    ''' </summary>
    Private Function fnDelete_MemberPhone(ByVal intTargetMemberIdx As Integer, ByVal intTargetIdx As Integer) As Boolean


        Dim blnReturn As Boolean = False


        Dim intReturnValue As Integer = 0
        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_Phone_DELETE"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intTargetMemberIdx
                .Add("@PhoneIdx", SqlDbType.Int).Value = intTargetIdx

            End With
            strConn.Open()
            intReturnValue = cmdSQL.ExecuteScalar
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
            ' Returning inside Try still runs the Finally block, so the connection is closed.
            Return False
        Finally
            strConn.Close()
        End Try
        Select Case intReturnValue
            Case Is >= 0
                blnReturn = True
            Case -2
                ' -2 means this number cannot be removed; the user is told to edit the personal
                ' details instead.
                Call fnMessageBox(DF.MessageType.Error, "삭제 할 수 없는 전화번호입니다. 인적사항을 수정하세요.")
            Case Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intReturnValue, "")
        End Select

        Return blnReturn

    End Function

    Private Sub frmLoad_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            blnJuminShowTF = My.Settings.SET_CFG_JUMINSHOW
            isFormLoadComplete = True

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub txtSchoolID_KeyEnter() Handles txtSchoolID.KeyEnter
        ' Each search dialog is seeded with the box text and a mode code, and only an OK result
        ' loads the chosen member.
        Dim frmTmp As New frmMemberSearch(txtSchoolID.Text, "D", True), intResult As DialogResult
        intResult = frmTmp.ShowDialog()
        If intResult = DialogResult.OK Then
            lfnUpdateInfo(frmTmp.fnGetMemberIdx)
        End If
        frmTmp.Dispose()

    End Sub

    Private Sub txtMemberName_KeyEnter() Handles txtMemberName.KeyEnter
        Dim frmTmp As New frmMemberSearch(txtMemberName.Text, "B", True), intResult As DialogResult
        intResult = frmTmp.ShowDialog()
        If intResult = DialogResult.OK Then
            lfnUpdateInfo(frmTmp.fnGetMemberIdx)
        End If
        frmTmp.Dispose()

    End Sub

    Private Sub txtNickName_KeyEnter() Handles txtNickName.KeyEnter
        Dim frmTmp As New frmMemberSearch(txtNickName.Text, "C", True), intResult As DialogResult
        intResult = frmTmp.ShowDialog()
        If intResult = DialogResult.OK Then
            lfnUpdateInfo(frmTmp.fnGetMemberIdx)
        End If
        frmTmp.Dispose()

    End Sub

    Private Sub lvMemberTel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lvMemberTel.KeyPress
        If Asc(e.KeyChar) = 3 Then 'control+c
            If lvMemberTel.SelectedItems.Count > 0 Then
                ' Copies the formatted number column of the first selected row.
                Clipboard.SetText(lvMemberTel.SelectedItems(0).SubItems(1).Text)
            End If
        End If

    End Sub

    Private Sub btnSearchClassNum_Click(sender As Object, e As EventArgs) Handles btnSearchClassNum.Click
        ' The mode code comes from the clicked button's Tag.
        Dim frmTmp As New frmMemberSearch(txtSchoolID.Text, sender.tag, True), intResult As DialogResult
        intResult = frmTmp.ShowDialog()
        If intResult = DialogResult.OK Then
            lfnUpdateInfo(frmTmp.fnGetMemberIdx)
        End If
        frmTmp.Dispose()

    End Sub

    Private Sub btnSearchMemberName_Click(sender As Object, e As EventArgs) Handles btnSearchMemberName.Click
        Dim frmTmp As New frmMemberSearch(txtMemberName.Text, sender.tag, True), intResult As DialogResult
        intResult = frmTmp.ShowDialog()
        If intResult = DialogResult.OK Then
            lfnUpdateInfo(frmTmp.fnGetMemberIdx)
        End If
        frmTmp.Dispose()

    End Sub

    Private Sub btnSearchNickname_Click(sender As Object, e As EventArgs) Handles btnSearchNickname.Click
        Dim frmTmp As New frmMemberSearch(txtNickName.Text, sender.tag, True), intResult As DialogResult
        intResult = frmTmp.ShowDialog()
        If intResult = DialogResult.OK Then
            lfnUpdateInfo(frmTmp.fnGetMemberIdx)
        End If
        frmTmp.Dispose()

    End Sub

    Private Sub btnModifyLevel_Click(sender As Object, e As EventArgs) Handles btnModifyLevel.Click
        If intMemberIdx = 0 Then
            Exit Sub
        End If

        ' Stops unless the user confirms the modification.
        If DF.fnMessageBox(DF.MessageType.Modify) = False Then

            Exit Sub
        End If

        If fnChangeGrade() Then
            fnShowMsg(MessageList.MsgModify)
            ' Reloads the member so the new grade name is shown.
            lfnUpdateInfo(intMemberIdx)
            FUNC_REPORT.fnAddWorking("학생정보", FUNC_REPORT.WorkingLogDiv.Update, "등급수정")
        End If

    End Sub

    Private Sub btnViewMap_Click(sender As Object, e As EventArgs) Handles btnViewMap.Click
        ' After a zero-index reset the text is empty and the Tag may hold a stale address, so
        ' clicks stop here.
        If txtAddress.Text.Length = 0 Then
            Exit Sub
        End If

        ' Passes the first and second address lines from the pipe-joined Tag.
        Call DF.fnViewMap(txtAddress.Tag.ToString.Split("|")(0), txtAddress.Tag.ToString.Split("|")(1))

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If intMemberIdx = 0 Then
            Exit Sub
        End If
        If lvMemberTel.vcValidListSelect(DF.ValidListItem.SelectedTF, "전화번호") = False Then
            Exit Sub
        End If

        ' Warns that default phone numbers are not deleted and asks for confirmation.
        If fnMessageBox(DF.MessageType.Asking, "기본 전화번호는 삭제되지 않습니다.") = False Then
            Exit Sub
        End If

        ' Uses the PhoneIdx stored in the selected row's Tag.
        If fnDelete_MemberPhone(intMemberIdx, lvMemberTel.SelectedItems(0).Tag) Then
            fnShowMsg(MessageList.MsgRemove)
            FUNC_REPORT.fnAddWorking(strMeText, FUNC_REPORT.WorkingLogDiv.Delete, "학생전화번호 삭제:" & intMemberIdx & "/" & lvMemberTel.SelectedItems(0).SubItems(1).Text)
            ' Refills the list from the server so the removed row disappears.
            fnUpdateList_MemberPhone(lvMemberTel)
        End If

    End Sub


    ''' <summary>
    ''' Reading returns the current index; setting it runs the full reload and raises
    ''' evMemberChange.
    ''' </summary>
    Public Property fnGetMemberIdx() As Integer
        Get
            Return intMemberIdx
        End Get
        Set(ByVal value As Integer)
            lfnUpdateInfo(value)
        End Set
    End Property

    Public Sub fnSetChangePhoto()
        UcMemberPhoto1.fnSetChangePhoto()
    End Sub


    ''' <summary>Scaled with its host form as frm1UserControl is (Mono would scale its location only).</summary>
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        ' A location-only scale request is widened to All so size scales too; other requests pass
        ' through unchanged.
        MyBase.ScaleControl(factor, If(specified = BoundsSpecified.Location, BoundsSpecified.All, specified))
    End Sub
End Class
