' Shows a member's details in this user control, loading each tab's data only when that tab is
' displayed. fnUpdateAll stores the member index in intMemberIdx and resets every tab's Tag flag
' to 0. It then loads only the currently selected tab and sets that tab's Tag to 1. For the
' basic-info tab, fnUpdateInfo runs a stored procedure through the shared cmdSQL and da into
' dtDataTable, then copies the row's fields into the text boxes. fnClearInfo empties those boxes
' when there is no member or the query fails.
Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

    Public WithEvents btnPayModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnPayDelete As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvPayment As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnPointInit As NControlLibrary3.VistaControls.VistaButton

#Region "기본정보 세팅"
    Public Sub fnUpdateAll(ByVal MemberIdx As Integer)
        ' Tag 0 means the tab is not yet loaded for the current member, so every tab must reload
        ' once it is shown for this new member.
        TabPage1.Tag = 0 '기본정보
        tabSecede.Tag = 0 '탈퇴정보
        TabPage2.Tag = 0 '수업정보
        TabPage3.Tag = 0 '출석정보
        TabPage4.Tag = 0 '상담정보
        TabPage5.Tag = 0 '문자정보
        TabPage6.Tag = 0 '포인트정보
        TabPage7.Tag = 0 '통화내역
        TabPage9.Tag = 0 '관련결제
        intMemberIdx = MemberIdx

        ' Tabs are matched by caption text, so if two tabs shared a caption, the first matching
        ' case would win.
        Select Case TabControl1.SelectedTab.Text
            Case TabPage1.Text
                If TabPage1.Tag = 0 Then
                    TabPage1.Tag = 1
                    Call fnUpdateInfo(intMemberIdx)
                End If
            Case tabSecede.Text
                If tabSecede.Tag = 0 Then
                    tabSecede.Tag = 1
                    Call fnUpdateList_Secede(lvSecede)
                End If

            Case TabPage2.Text
                If TabPage2.Tag = 0 Then
                    TabPage2.Tag = 1
                    Call fnUpdateList_Subject(lvSubject)
                End If
            Case TabPage9.Text
                If TabPage9.Tag = 0 Then
                    TabPage9.Tag = 1
                    Call fnUpdateList_Pay(lvPayment)
                End If
            Case TabPage3.Text
                If TabPage3.Tag = 0 Then
                    TabPage3.Tag = 1
                    Call fnUpdateList_Attend(lvAttendList)
                End If
            Case TabPage4.Text
                If TabPage4.Tag = 0 Then
                    TabPage4.Tag = 1
                    Call fnUpdateList_Counsel(lvCounsel)
                End If
            Case TabPage5.Text
                If TabPage5.Tag = 0 Then
                    TabPage5.Tag = 1
                    Call fnUpdateList_Sms(lvSMS)
                End If
            Case TabPage6.Text
                If TabPage6.Tag = 0 Then
                    TabPage6.Tag = 1
                    Call fnUpdateList_MemberPoint(lvPoint)
                End If
            Case TabPage7.Text
                If TabPage7.Tag = 0 Then
                    TabPage7.Tag = 1
                    Call fnUpdateList_CallList(lvCall)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The query uses the intMemberIdx field set by fnUpdateAll rather than the MemberIdx
    ''' parameter.
    ''' </summary>
    Private Sub fnUpdateInfo(ByVal MemberIdx As Integer)
        lblMemoEditStatus.Text = ""

        ' An index of 0 means no member, so the boxes are emptied and no query is run.
        If intMemberIdx = 0 Then
            fnClearInfo()
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_SELECT_FOR_MemberInfoDetail"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = mdGlobalVars.VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
            End With
            da.SelectCommand = cmdSQL
            ' The table is cleared before filling so that rows from the previous member are not
            ' kept.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            ' Clearing the table again leaves no rows for the second block, so the boxes stay
            ' empty after a failed query.
            dtDataTable.Clear()
            fnClearInfo()
            ' fnClearInfo does not reset the point, pay date or pay count boxes, so they are reset
            ' here.
            Me.txtPoint.SetMoneyValue = 0
            Me.txtPayDate.Text = ""
            Me.txtPayCount.Text = ""

        Finally
            Cursor = Cursors.Default
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' Each row writes to the same boxes, so if several rows come back, the last one is
                ' what is shown.
                For Each drRow As DataRow In dtDataTable.Rows
                    txtParent.Text = drRow("FatherName").ToString
                    ' The separator is added only when both names are present: father "A" and
                    ' mother "B" give "A / B", and an empty father name gives just "B".
                    txtParent.Text &= IIf(txtParent.Text.Length > 0 And drRow("MotherName").ToString.Length > 0, " / ", "") & drRow("MotherName").ToString

                    txtSchoolDiv.Text = drRow("SchoolDivText").ToString
                    txtSchoolName.Text = drRow("SchoolName").ToString & " " & drRow("SchoolDivText").ToString
                    ' This is a string comparison with "0": "3" gives "3학년 ", while "0" or an
                    ' empty value adds nothing.
                    txtSchoolGrade.Text = IIf(drRow("SchoolGrade").ToString > "0", drRow("SchoolGrade").ToString & "학년 ", "")
                    txtSchoolGrade.Text &= IIf(drRow("SchoolClass").ToString > "0", drRow("SchoolClass").ToString & "반 ", "")
                    txtSchoolGrade.Text &= IIf(drRow("SchoolNumber").ToString > "0", drRow("SchoolNumber").ToString & "번 ", "")
                    txtEmail.Text = drRow("Email").ToString

                    txtEtcMemo.Text = drRow("EtcMemo").ToString
                    txtCardNumber.Text = drRow("RfCardNumber").ToString
                    txtFingerPrint.Text = IIf(drRow("FingerPrintIdx") > 0, "등록됨", "")
                    txtBarcodeNumber.Text = drRow("BarcodeNumber").ToString

                    lblMemoEditStatus.Text = ""

                    Me.txtPoint.SetMoneyValue = drRow("TotalPoint")
                    ' A pay date on or before 2000-01-01 is treated as no date, and both pay boxes
                    ' are blanked.
                    If CDate(drRow("PayDate")) > "2000-01-01" Then
                        Me.txtPayDate.Text = NControlLibrary3.DF.fnFormatDate(CDate(drRow("PayDate")))
                        ' TimeSpan.Days truncates toward zero. A date 3.5 days ahead gives 3
                        ' (green), anything within a day either side gives 0 (blue), and 1.2 days
                        ' past gives -1 (red).
                        Select Case CDate(drRow("PayDate")).Subtract(Now).Days
                            Case 0 : Me.txtPayCount.ForeColor = Color.Blue
                            Case Is > 0 : Me.txtPayCount.ForeColor = Color.Green
                            Case Is < 0 : Me.txtPayCount.ForeColor = Color.Red
                        End Select
                        ' The same truncated day count is shown with comma grouping, so the number
                        ' matches the colour chosen above.
                        Me.txtPayCount.Text = NControlLibrary3.DF.fnFormatComma(CDate(drRow("PayDate")).Subtract(Now).Days)
                    Else
                        Me.txtPayDate.Text = ""
                        Me.txtPayCount.Text = ""
                    End If
                Next drRow
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)

        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>Empties the text boxes of the basic-info tab.</summary>
    Private Sub fnClearInfo()
        txtParent.Text = ""
        txtSchoolDiv.Text = ""
        txtSchoolName.Text = ""
        txtSchoolGrade.Text = ""
        txtEmail.Text = ""
        txtEtcMemo.Text = ""
        txtCardNumber.Text = ""
        txtFingerPrint.Text = ""
        txtBarcodeNumber.Text = ""
    End Sub
#End Region
End Class
