Imports System.Data.SqlClient
Public Class frmMainLoginSuper
    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Searching stays off until Load has filled both combo boxes and set this flag, so the
        ' combo values sent as parameters are populated.
        If Me.isFormLoadComplete = False Then Exit Sub
        Dim intRow As Integer = -1

        Dim lgoStep As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            With Me.cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_SELECT_FOR_SuperUserLogin"

                With .Parameters
                    .Clear()

                    ' The stored procedure receives the MD5 hash of the typed password, never the
                    ' plain text.
                    .Add("@UserPWD", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnReturnMD5(Me.txtPassword.Text)
                    .Add("@CompanyStatus", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(Me.cboCompanyStatus)
                    .Add("@CompanyDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(Me.cboMemberDiv)
                    .Add("@Keyword", SqlDbType.VarChar).Value = Me.txtKeyword.Text
                    .Add("@VerUP", SqlDbType.Bit).Value = 1
                End With

                Me.da.SelectCommand = Me.cmdSQL

                ' Fill appends to existing rows, so the table is emptied first to keep earlier
                ' searches from piling up in the list.
                Me.dtDataTable.Clear()

                Me.strConn.Open()

                Me.da.Fill(Me.dtDataTable)
            End With

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing here releases the connection whether or not Fill threw.
            Me.strConn.Close()
        End Try

        ' This block runs even after a failed query; the list is then rebuilt from whatever the
        ' table holds, normally nothing once it has been cleared.
        Try

            With lvListItem
                ' The list is redrawn once at the end rather than per row, and the Finally block
                ' always ends the update so the list is never left frozen.
                .BeginUpdate()
                .Items.Clear()
                If Me.dtDataTable.Rows.Count > 0 Then
                    For Each objDR As DataRow In Me.dtDataTable.Rows
                        With .Items.Add(objDR("CompanyKey"), 0)
                            ' Without this, the per-column ForeColor set on the status column
                            ' below would be ignored in favour of the row's style.
                            .UseItemStyleForSubItems = False

                            .ImageIndex = 0

                            ' Packs the row's key, user ID and user index into the Tag so the OK
                            ' handler can read them back without another query.
                            .Tag = New NControlLibrary3.CodeItems(objDR("CompanyKey"), objDR("UserId"), objDR("UserIdx"))
                            .SubItems.Add(objDR("CompanyTitle").ToString)

                            ' The status text takes its colour from the row's ColorNumber value,
                            ' read as an ARGB integer.
                            .SubItems.Add(objDR("CompanyStatusText").ToString).ForeColor = System.Drawing.Color.FromArgb(objDR("ColorNumber"))
                            .SubItems.Add(objDR("UserName").ToString)
                            .SubItems.Add(objDR("UserID").ToString)
                            .SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(objDR("Tel")))
                        End With
                    Next
                End If
            End With

        Catch ex As Exception

            FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call mdCommonFunction.fnSetComboCompanyDiv(Me.cboMemberDiv, True)
        Call mdCommonFunction.fnSetComboCompanyStatus(Me.cboCompanyStatus, True)
        ' Set only after both combos are filled, which unlocks lfnUpdateList.
        Me.isFormLoadComplete = True
        Me.txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' Pressing Enter in either the keyword or the password box runs the same search as the button.
    ''' </summary>
    Private Sub txtKeyword_KeyEnter() Handles txtKeyword.KeyEnter, txtPassword.KeyEnter
        Call Me.lfnUpdateList(Me.lvList)
    End Sub


    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call Me.lfnUpdateList(Me.lvList)
    End Sub

    ''' <summary>
    ''' Double-clicking a row confirms it the same way as the OK button.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, lvList.DoubleClick

        If Me.lvList.vcValidListSelect(NControlLibrary3.DF.ValidListItem.Column, "아이디") = False Then
            Exit Sub
        End If

        ' The selection is logged with the first two columns of the row only when the current
        ' company key equals this fixed value, and the entry is written before the user confirms.
        If VAR_COMPANY_KEY = "AA053ad001" Then
            Call FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "슈퍼관리자 로그인/" & Me.lvList.SelectedItems(0).SubItems(0).Text & "/" & Me.lvList.SelectedItems(0).SubItems(1).Text)
        End If

        ' Cancelling here leaves the global user and company values unchanged.
        If fnMessageBox(NControlLibrary3.DF.MessageType.SelectItem, Me.lvList.SelectedItems(0).SubItems(1).Text & "을(를)선택하셨습니까?" & vbNewLine & "고객의 정보입니다. 신중하게 작업해 주세요.") = False Then
            Exit Sub
        End If

        ' Overwrites the session's user and company globals with the chosen row's Tag values, then
        ' closes the dialog with OK.
        VAR_USER_ID = NControlLibrary3.CodeItems.fnCtypeCodeItems(Me.lvList.SelectedItems(0).Tag).CodeData
        VAR_USER_Idx = NControlLibrary3.CodeItems.fnCtypeCodeItems(Me.lvList.SelectedItems(0).Tag).CodeData2
        VAR_COMPANY_KEY = NControlLibrary3.CodeItems.fnCtypeCodeItems(Me.lvList.SelectedItems(0).Tag).TextData
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
