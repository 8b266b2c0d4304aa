' Shows the current company's phone calls for a date range and keyword, fetched by a stored
' procedure into a shared data table and then drawn into the list view. Form load, Enter in the
' keyword box, a date change, the search or refresh buttons, a PhoneCall notice from the main
' window and an edit confirmed with OK all refresh through lfnUpdateList. Each row's Tag holds its
' CallIdx, which opens the edit dialog and restores the selection after a reload. Print and Excel
' export work from the list as shown.
Imports System.Data.SqlClient

Public Class frmMessageCallList
    ''' <summary>
    ''' Only the PhoneCall flag refreshes the list; any other flag leaves it untouched.
    ''' </summary>
    Public Overrides Sub fnFormUpdate(ByVal intUpdateItem As frmMainMDI.UpdateFlage)
        Select Case intUpdateItem
            Case frmMainMDI.UpdateFlage.PhoneCall
                lfnUpdateList(lvList)
        End Select
    End Sub

    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Events raised before Load sets this flag return here without querying.
        If isFormLoadComplete = False Then
            Return
        End If

        ' Stays -1 when the previously selected call is not in the new results, so the rebuilt
        ' list has no selection.
        Dim intSelectedIndex As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_Call_SELECT_FOR_List"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@StartDate", SqlDbType.DateTime).Value = dtpDate.fnGetStartDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpDate.fnGetEndDate
                .Add("@Keyword", SqlDbType.VarChar).Value = txtKeyword.Text
            End With
            da.SelectCommand = cmdSQL
            ' Rows from the previous search are dropped first, so if Open or Fill then fails the
            ' table is empty and the list below is cleared.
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
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()
            If dtDataTable.Rows.Count > 0 Then
                For Each dtrowListColumn As DataRow In dtDataTable.Rows
                    ' Absent calls get image 2 whatever their direction; otherwise inbound gives 0
                    ' and outbound gives 1, so AbsentTF false with InbounsTF false gives 1.
                    Dim intImageIndex As Integer = 0
                    If CBool(dtrowListColumn.Item("AbsentTF")) = True Then
                        intImageIndex = 2
                    ElseIf CBool(dtrowListColumn.Item("InbounsTF")) = True Then
                        intImageIndex = 0
                    Else
                        intImageIndex = 1
                    End If

                    With lvListItem.Items.Add(NControlLibrary3.DF.fnFormatDate(CDate(dtrowListColumn.Item("RegDate")), NControlLibrary3.DF.DateFormat.DateTime), intImageIndex)
                        ' Without this, the per-subitem ForeColor set for the absent and direction
                        ' columns would be ignored.
                        .UseItemStyleForSubItems = False
                        .Tag = dtrowListColumn.Item("CallIdx")
                        .SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dtrowListColumn.Item("SenderNumber").ToString()))
                        .SubItems.Add(dtrowListColumn.Item("MemberName").ToString + " " + dtrowListColumn.Item("NickName").ToString)
                        .SubItems.Add(dtrowListColumn.Item("CallTitle").ToString())

                        If dtrowListColumn.Item("AbsentTF") = True Then
                            ' Absent calls show a red marker in the duration column instead of
                            ' CallTime.
                            .SubItems.Add("부재중").ForeColor = Color.Red
                        Else
                            .SubItems.Add(dtrowListColumn.Item("CallTime").ToString())
                        End If

                        .SubItems.Add(NControlLibrary3.DF.fnFormatPhoneNumber(dtrowListColumn.Item("ReceiverLine").ToString))
                        ' Direction column shows inbound text in blue and outbound text in red.
                        .SubItems.Add(IIf(CBool(dtrowListColumn.Item("InbounsTF")), "수신", "발신")).forecolor = IIf(CBool(dtrowListColumn.Item("InbounsTF")), Color.Blue, Color.Red)

                        ' Matching on CallIdx text finds the row that was selected before the
                        ' rebuild.
                        If dtrowListColumn.Item("CallIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            intSelectedIndex = .Index
                        End If
                    End With
                Next
            End If
            lvListItem.vcSelectedIndex = intSelectedIndex
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Text, ex)
        Finally
            ' EndUpdate runs even if a row throws mid-loop, such as CBool failing on a DBNull
            ' flag.
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set before the first refresh so lfnUpdateList gets past its guard.
        isFormLoadComplete = True
        Try
            lfnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(MyBase.Text, ex)
        End Try
    End Sub

    Private Sub txtKeyword_KeyEnter() Handles txtKeyword.KeyEnter
        lfnUpdateList(lvList)
    End Sub

    Private Sub dtpDate_DateValueChanged() Handles dtpDate.DateValueChanged
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnUserModify_Click(sender As Object, e As EventArgs) Handles btnModify.Click, lvList.DoubleClick
        ' The dialog gets Nothing and the selected row's CallIdx, and the list reloads only when
        ' it returns OK.
        If lvList.vcValidListSelect Then
            Using frmMessageCallRegItem As New frmMessageCallReg(Nothing, CInt(lvList.SelectedItems(0).Tag))
                If frmMessageCallRegItem.ShowDialog = Windows.Forms.DialogResult.OK Then
                    lfnUpdateList(lvList)
                End If
            End Using
        End If
    End Sub

    Private Sub btnSendSms_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim ListPrint As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, "에듀하이UP", lvList, 20)
            ListPrint.sbPrintDocument()

            ' The log entry is written only if printing did not throw.
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' There is no Try here, so an export failure propagates and skips the log entry.
        NControlLibrary3.DF.fnExcelOutput(lvList, Me.Text)
        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub
End Class
