' Shows a company's automatic SMS settings in a list view and lets the user switch checked entries
' on or off, edit one entry, print or export the list, and open the holiday-send dialog.
' lfnUpdateList fills the shared table through the shared command, adapter and connection, then
' rebuilds the list from it. fnUpdateUse reuses the same command and connection. The Load handler
' fills the use combo and sets the load flag before the first list load, and every successful
' change reloads the list.
Imports NControlLibrary3

Public Class frmCfgSms

    Private Sub lfnUpdateList(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)
        ' Until Load has filled the use combo and set this flag, the reload does nothing.
        If isFormLoadComplete = False Then Exit Sub

        ' Stays -1, meaning no selection, when no reloaded row matches the list's current key.
        Dim lngCurSelListItem As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_AutoSms_SELECT_FOR_List"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@UseTF", SqlDbType.Char).Value = DF.fnComboData(cboUse)
                End With
            End With
            da.SelectCommand = cmdSQL
            ' Cleared before opening, so if opening or filling fails, the error is reported and
            ' the second block still runs on whatever the table then holds.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' Runs whether or not the fill succeeded, so the connection is free for the next
            ' command.
            strConn.Close()
        End Try

        Try
            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                Dim dr As DataRow

                For Each dr In dtDataTable.Rows
                    ' Each row becomes one item whose Tag holds its SmsDiv key, the key that
                    ' fnUpdateUse and the edit dialog work from. Sub-items are added in the order
                    ' use state, send time, message, callback and receiver.
                    With lvListItem.Items.Add(dr.Item("SmsDivText"), 0)
                        ' Without this, the per-sub-item ForeColor set below would be ignored.
                        .UseItemStyleForSubItems = False
                        .ImageIndex = 0
                        .Tag = dr.Item("SmsDiv").ToString
                        ' Used entries show in blue, unused in red.
                        .SubItems.Add(IIf(dr.Item("UseTF") = True, "사용", "미사용")).ForeColor = IIf(dr.Item("UseTF") = True, Color.Blue, Color.Red)

                        ' Direct-send rows show the immediate-send label in place of a time.
                        If dr.Item("DirectSendTF") = True Then
                            .SubItems.Add("즉시발송")
                        Else
                            .SubItems.Add(dr.Item("SendTime").ToString)
                        End If
                        .SubItems.Add(dr.Item("Message").ToString)
                        .SubItems.Add(DF.fnFormatPhoneNumber(dr.Item("CallBack").ToString))
                        .SubItems.Add(dr.Item("ReceiverDivText").ToString)

                        ' Remembers the row whose key equals the list's current key, so the
                        ' selection survives the reload.
                        If dr.Item("SmsDiv").ToString = lvListItem.vcCurrentListItemKey Then lngCurSelListItem = .Index
                    End With
                Next
            End If

            lvListItem.EndUpdate()

            lvListItem.vcSelectedIndex = lngCurSelListItem
        Catch ex As Exception
            ' Also ends the update here, so a failure while building does not leave the list
            ' suspended.
            lvListItem.EndUpdate()
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function fnUpdateUse(ByVal isUseTF As Boolean) As Boolean
        Dim isResult As Boolean = False
        Dim lngResult As Integer = 0

        Try
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_AutoSms_UPDATE_UseTF"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    ' The parameter is created once with a placeholder, and the loop below only
                    ' changes its value per item.
                    .Add("@SmsDiv", SqlDbType.VarChar).Value = ""
                    .Add("@UseTF", SqlDbType.Bit).Value = isUseTF
                End With

                strConn.Open()

                Dim li As Windows.Forms.ListViewItem
                ' Runs one call per checked item on the one open connection. An exception stops
                ' the loop and leaves the result False.
                For Each li In lvList.CheckedItems
                    .Parameters("@SmsDiv").Value = li.Tag
                    lngResult = .ExecuteScalar()
                Next

                isResult = True
            End With
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        Return isResult
    End Function

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must hold a value before the first query reads it.
        DF.fnSetComboUseTF(cboUse, True)

        isFormLoadComplete = True

        Try
            lfnUpdateList(lvList)
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnfrmAutoSmsHolidaySendConfig_Click(sender As Object, e As EventArgs) Handles btnfrmAutoSmsHolidaySendConfig.Click
        Try
            Using CV As New frmAutoSmsHolidaySendConfig

                ' The dialog result is not acted on, and the list is not reloaded afterwards.
                If CV.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End Using
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        lfnUpdateList(lvList)
    End Sub

    Private Sub btnUserModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click, lvList.DoubleClick
        If lvList.vcValidListSelect(DF.ValidListItem.SelectOneItem) = False Then Exit Sub

        ' Opens the editor for the selected row's SmsDiv key and reloads only when it returns OK.
        Using CV As New frmCfgSmsReg(lvList.SelectedItems(0).Tag)

            If CV.ShowDialog = Windows.Forms.DialogResult.OK Then lfnUpdateList(lvList)
        End Using
    End Sub

    Private Sub btnUseT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseT.Click
        ' Guests get a permission message and nothing is changed.
        If VAR_IS_GUEST = True Then mdCommonFunction.fnMessageBox(DF.MessageType.MsgGuestPermission, "") : Exit Sub
        If lvList.vcValidListSelect(DF.ValidListItem.SelectListItems) = False Then Exit Sub

        ' On success it shows the message, writes the work log, then reloads so the colours match
        ' the new state.
        If fnUpdateUse(True) = True Then
            fnShowMsg(MessageList.MsgModify)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "SMS사용 설정-사용")
            lfnUpdateList(lvList)
        End If
    End Sub

    Private Sub btnUseF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseF.Click
        If VAR_IS_GUEST = True Then mdCommonFunction.fnMessageBox(DF.MessageType.MsgGuestPermission, "") : Exit Sub
        If lvList.vcValidListSelect(DF.ValidListItem.SelectListItems) = False Then Exit Sub

        ' Same flow as the enable button, but it writes False to each checked item.
        If fnUpdateUse(False) = True Then
            fnShowMsg(MessageList.MsgModify)
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Update, "SMS사용 설정-미사용")
            lfnUpdateList(lvList)
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim pList As New NControlLibrary3.DF_LIST_PRINT(Me.Text, "", Now, True, "에듀하이UP", lvList, 20)
            ' Prints what the list view currently shows, without querying again.
            pList.sbPrintDocument()
            FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 출력")
        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the rows already shown in the list, and the log entry below is written after the
        ' call returns.
        NControlLibrary3.DF.fnExcelOutput(lvList, Me.Text)

        FUNC_REPORT.fnAddWorking(Me.Text, FUNC_REPORT.WorkingLogDiv.Run, "리스트 엑셀출력")
    End Sub

End Class
