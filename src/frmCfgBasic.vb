' Refreshes the configuration form's lists of subjects, teachers and classrooms. For each list, a
' stored procedure filtered by the current company key is run and the list view is rebuilt from
' the returned rows. Every loader reuses the form-level command, data adapter and data table, so
' each one clears the parameters and the table before filling, and the loaders must run one at a
' time. Each loader does nothing until the form has finished loading, and it tries to reselect the
' row whose key was current before the rebuild. Errors are passed to the error report rather than
' rethrown.
Imports System.Data.SqlClient

Partial Public Class frmCfgBasic
    Inherits frm1ShowDialogParent

    Public WithEvents btnDiscountAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvDiscount As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnDiscountModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnDiscountRemove As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnCreditCardAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvCard As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnCreditCardModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnCreditCardRemove As NControlLibrary3.VistaControls.VistaButton

    ''' <summary>
    ''' Runs the loaders one after another; because they share one command and one table, each list
    ''' reads only the rows its own procedure just returned.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        lfnUpdateList_Subject(lvSubject)
        lfnUpdateList_Teacher(lvTeacher)
        lfnUpdateList_Grade(lvGrade)
        lfnUpdateList_ClassRoom(lvClassRoom)
        lfnUpdateList_AttendTime(lvAttendTime)
        lfnUpdateList_Point(lvPoint)
        lfnUpdateList_Discount(lvDiscount)
        lfnUpdateList_Card(lvCard)
    End Sub

    ''' <summary>
    ''' 과목 목록 업데이트
    ''' </summary>
    Private Sub lfnUpdateList_Subject(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Skips all work while the form is still loading, so list views are not filled during
        ' initialization.
        If isFormLoadComplete = False Then Exit Sub

        ' Stays -1, meaning no selection, when the previously current key is absent from the new
        ' rows, for example after that subject was removed.
        Dim vcSelected As Integer = -1

        Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Subject_SELECT_For_Cfg"

            With cmdSQL.Parameters
                ' The command object is shared across loaders, so old parameters are dropped here;
                ' otherwise a second @CompanyKey would be added on each call.
                .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
            End With

            da.SelectCommand = cmdSQL
            ' Fill appends rows to the table, so without this clear the previous list's rows would
            ' be rebuilt into this view too.
            dtDataTable.Clear()

            da.Fill(dtDataTable)

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            ' Repainting is suspended while the items are cleared and re-added, then resumed by
            ' EndUpdate.
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each objDataRow As DataRow In dtDataTable.Rows
                    ' The item text is the subject name, and Tag holds its SubjectIdx key, which
                    ' is later compared with vcCurrentListItemKey as a string.
                    With lvListItem.Items.Add(objDataRow.Item("Subject"), 0)
                        ' Turned off so the status sub-item below can carry its own text colour
                        ' instead of the item's colour.
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        .Tag = objDataRow.Item("SubjectIdx")

                        ' When DoTF is true the status reads "진행" in green; when it is false it
                        ' reads "종료" in red.
                        .SubItems.Add(IIf(objDataRow.Item("DoTF"), "진행", "종료")).ForeColor = IIf(objDataRow.Item("DoTF"), Color.Green, Color.Red)
                        .SubItems.Add(NControlLibrary3.DF.fnFormatComma(objDataRow.Item("Price")))

                        ' 기존에 선택된 표시 위치
                        If objDataRow.Item("SubjectIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            ' Records the row's position in the new list; if keys repeat, the last
                            ' match wins.
                            vcSelected = .Index
                        End If
                    End With
                Next
            End If
            lvListItem.EndUpdate()

            ' Restores the earlier selection after the rebuild, or sets -1 when no key matched.
            lvListItem.vcSelectedIndex = vcSelected

        Catch ex As Exception
            ' Ends the update here as well, so a failure partway through building the list does
            ' not leave the view frozen.
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 선생님 목록 불러오기
    ''' </summary>
    Private Sub lfnUpdateList_Teacher(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        If isFormLoadComplete = False Then Exit Sub

        Dim vcSelected As Integer = -1

        Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Teacher_SELECT_For_Cfg"

            With cmdSQL.Parameters
                .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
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
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each objDataRow As DataRow In dtDataTable.Rows
                    With lvListItem.Items.Add(objDataRow.Item("Teacher"), 0)
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        .Tag = objDataRow.Item("TeacherIdx")
                        ' The second column shows "○" when LoginTF is true and stays blank
                        ' otherwise.
                        .SubItems.Add(IIf(objDataRow.Item("LoginTF"), "○", ""))

                        ' 기존에 선택된 표시 위치
                        If objDataRow.Item("TeacherIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            ' Works the same way as in the subject list: the last row whose
                            ' TeacherIdx matches the current key gives the index.
                            vcSelected = .Index
                        End If
                    End With
                Next
            End If
            lvListItem.EndUpdate()

            lvListItem.vcSelectedIndex = vcSelected

        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 강의실 목록 불러오기
    ''' </summary>
    Private Sub lfnUpdateList_ClassRoom(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        If isFormLoadComplete = False Then Exit Sub

        Dim vcSelected As Integer = -1

        Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_ClassRoom_SELECT_For_Cfg"

            With cmdSQL.Parameters
                .Clear()

                .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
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
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each objDataRow As DataRow In dtDataTable.Rows
                    ' Classroom items carry only the name and the ClassRoomIdx key in Tag, with no
                    ' sub-items, so the colour setting below has no effect on a second column.
                    With lvListItem.Items.Add(objDataRow.Item("ClassRoom"), 0)
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        .Tag = objDataRow.Item("ClassRoomIdx")

                        ' 기존에 선택된 표시 위치
                        If objDataRow.Item("ClassRoomIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            vcSelected = .Index
                        End If
                    End With
                Next
            End If
            lvListItem.EndUpdate()

            ' If the previously selected classroom no longer exists, this is set to -1 and nothing
            ' stays selected.
            lvListItem.vcSelectedIndex = vcSelected

        Catch ex As Exception
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
