' Fills three list views on the member detail control with a member's withdrawal history, enrolled
' subjects and payment records, each read through a stored procedure keyed by VAR_COMPANY_KEY and
' intMemberIdx. Each method returns at once until isFormLoadComplete is set, empties its list when
' intMemberIdx is 0, then loads rows into the shared dtDataTable and rebuilds the list between
' BeginUpdate and EndUpdate. The withdrawal and subject lists reuse the cmdSQL command and the da
' adapter, clearing the parameters before each call. The pay list replaces dtDataTable with the
' table returned by fnGetExecProcSELECT. Query errors and row-building errors go to
' FUNC_REPORT.fnErrorReport in separate blocks, so the list is still rebuilt after a failed query.
#Region " Imports "

Imports System.Data.SqlClient
Imports NControlLibrary3

#End Region

Partial Public Class ucMemberInfoDetail
    Inherits System.Windows.Forms.UserControl

#Region " 변수선언 및 속성 "

#End Region

#Region " List 채우는 Method "

    ''' <summary>
    ''' 탈퇴 List 데이터를 채운다.
    ''' </summary>
    ''' <param name="lvListItem">탈퇴 ListView</param>
    ''' <remarks></remarks>
    Private Sub fnUpdateList_Secede(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        ' Nothing is loaded while the form is still loading.
        If Not isFormLoadComplete Then Return

        ' An index of 0 means no member is selected, so the list is emptied and rows from the
        ' previously shown member do not remain.
        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If

        'FUNC_CODE 진행상태
        Dim intProcessState As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            'SELECT
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_MEMBER_SELECT_FOR_SECEDE"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    ' The integer index is passed in a Char parameter, so ADO.NET sends its string
                    ' form.
                    .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                End With
            End With
            da.SelectCommand = cmdSQL
            ' dtDataTable is shared by the list methods, so it is cleared first; otherwise Fill
            ' would add these rows to the previous result.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            ' After a reported query error the second block still runs and rebuilds the list from
            ' whatever rows the table holds, which is none if Fill failed before adding any.
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try

            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each drRow As DataRow In dtDataTable.Rows
                    ' The first column shows MemberEndDate formatted by DF.fnFormatDate. The Tag
                    ' keeps MemberSubjectIdx so the selected row can be traced back to its record.
                    With lvListItem.Items.Add(DF.fnFormatDate(CDate(drRow("MemberEndDate")), CType(6, DF.DateFormat)), 0)
                        .UseItemStyleForSubItems = False
                        .Tag = drRow("MemberSubjectIdx")
                        .SubItems.Add(drRow("Subject").ToString)
                        .SubItems.Add(drRow("Teacher").ToString)
                        ' The period column joins the start and end dates, each as yyyy-MM-dd,
                        ' with "∼" between them.
                        .SubItems.Add(CDate(drRow("StartDate")).ToString("yyyy-MM-dd") & "∼" & CDate(drRow("EndDate")).ToString("yyyy-MM-dd"))
                    End With
                Next
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            ' EndUpdate runs in Finally so the list repaints even when a row conversion throws;
            ' rows added before the failure stay in the list.
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 수강과목 List 데이터를 채운다.
    ''' </summary>
    ''' <param name="lvListItem">수강과목 ListView</param>
    ''' <remarks></remarks>
    Private Sub fnUpdateList_Subject(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        If Not isFormLoadComplete Then Return

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If

        'FUNC_CODE 진행상태
        Dim intProcessState As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            'SELECT
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_Subject_SELECT"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Char).Value = intMemberIdx
                End With
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try

            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then
                For Each drRow As DataRow In dtDataTable.Rows
                    With lvListItem.Items.Add(drRow("Subject"), 0)
                        .UseItemStyleForSubItems = False
                        ' Status "A" gets image 0 and every other status gets image 1.
                        If drRow("SubjectStatus") = "A" Then
                            .ImageIndex = 0
                        Else
                            .ImageIndex = 1
                        End If
                        .Tag = drRow("MemberSubjectIdx")
                        ' ColorNumber is read as an ARGB integer. Per-subitem colours only show
                        ' because UseItemStyleForSubItems was set to False just above.
                        .SubItems.Add(drRow("StatusText")).ForeColor = Color.FromArgb(CInt(drRow("ColorNumber")))
                        .SubItems.Add(drRow("Teacher").ToString)
                        .SubItems.Add(drRow("ClassRoom").ToString)
                        .SubItems.Add(DF.fnFormatComma(drRow("Price")))
                        ' An outstanding amount above zero is drawn in red, and zero or less in
                        ' black.
                        .SubItems.Add(DF.fnFormatComma(drRow("UncollectMoney"))).ForeColor = IIf(drRow("UncollectMoney") > 0, Color.Red, Color.Black)

                        ' Active ("A") subjects with PayDateTF set show "~" and the end date.
                        ' Otherwise they show the monthly payment day, in red when it equals
                        ' today's day of the month; for example, MonthlyDay 15 is red on the 15th.
                        If drRow("SubjectStatus") = "A" Then
                            If drRow("PayDateTF") = True Then
                                .SubItems.Add("~" & DF.fnFormatDate(CDate(drRow("EndDate"))))
                            Else
                                .SubItems.Add("매월 " & drRow("MonthlyDay") & "일").ForeColor = IIf(drRow("MonthlyDay") = Now.Day, Color.Red, Color.Black)
                            End If
                        Else
                            ' Subjects that are not active show their start date followed by "~".
                            .SubItems.Add(DF.fnFormatDate(CDate(drRow("StartDate"))) & "~")
                        End If

                        ' The end-date column stays blank for active subjects. Other subjects show
                        ' EndDate through DF.fnFormatDate with format value 1.
                        If drRow("SubjectStatus") = "A" Then
                            .SubItems.Add("")
                        Else
                            .SubItems.Add(DF.fnFormatDate(CDate(drRow("EndDate")), CType(1, DF.DateFormat)))
                        End If
                        ' A mark appears only when AutoTermTF is true.
                        .SubItems.Add(IIf(drRow("AutoTermTF"), "○", ""))
                    End With
                Next
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 수강료 List 데이터를 채운다.
    ''' </summary>
    ''' <param name="lvListItem">수강과목 ListView</param>
    ''' <remarks></remarks>
    Private Sub fnUpdateList_Pay(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        If Not isFormLoadComplete Then Return

        If intMemberIdx = 0 Then
            lvListItem.Items.Clear()
            Exit Sub
        End If

        'FUNC_CODE 진행상태
        Dim intProcessState As Integer = -1

        Me.Cursor = Cursors.WaitCursor

        'SELECT
        Dim sqlParameters() As SqlParameter = _
            {New SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
             New SqlParameter("@MemberIdx", intMemberIdx)}
        ' This list does not use the shared adapter; the table returned by the helper replaces
        ' dtDataTable, and any query error handling is done inside fnGetExecProcSELECT.
        dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_Member_Pay_SELECT_FOR_MemberInfo_Total", sqlParameters)

        Try

            ' Both values are declared outside the loop. An ItemDiv other than A, C or D therefore
            ' keeps the label and colour of the previous row, or an empty label in black on the
            ' first row.
            Dim strItemDiv As String = String.Empty
            Dim txtColor As Color = Color.Black

            lvListItem.BeginUpdate()
            lvListItem.Items.Clear()

            If dtDataTable.Rows.Count > 0 Then

                For Each drRow As DataRow In dtDataTable.Rows

                    Select Case drRow("ItemDiv")
                        Case "A" : strItemDiv = "수강료" : txtColor = Color.Blue
                        Case "C" : strItemDiv = "기타" : txtColor = Color.Black
                        Case "D" : strItemDiv = "할인" : txtColor = Color.Black
                    End Select

                    With lvListItem.Items.Add(strItemDiv, 0)
                        .UseItemStyleForSubItems = False
                        ' The Tag holds a CodeItems built from PayIdx and ItemDiv, so the selected
                        ' payment and its kind can be identified.
                        .Tag = New CodeItems(drRow("PayIdx"), drRow("ItemDiv"))
                        .ForeColor = txtColor

                        .SubItems.Add(DF.fnFormatDate(CDate(drRow("PayDate"))))

                        ' Payment kind "A" shows PaymentDivText; any other kind shows the card
                        ' name in blue.
                        If drRow("PaymentDiv") = "A" Then
                            .SubItems.Add(drRow("PaymentDivText"))
                        Else
                            .SubItems.Add(drRow("CardName")).ForeColor = Color.Blue
                        End If

                        .SubItems.Add(drRow("PayTitle"))

                        ' IsDate returns False for DBNull or non-date values, so a missing period
                        ' date becomes an empty column instead of a failed CDate.
                        If IsDate(drRow("StartDate")) Then
                            .SubItems.Add(DF.fnFormatDate(CDate(drRow("StartDate"))))
                        Else
                            .SubItems.Add("")
                        End If

                        If IsDate(drRow("EndDate")) Then
                            .SubItems.Add(DF.fnFormatDate(CDate(drRow("EndDate"))))
                        Else
                            .SubItems.Add("")
                        End If

                        ' Negative amounts are shown in red.
                        If drRow("PayMoney") < 0 Then
                            .SubItems.Add(DF.fnFormatComma(drRow("PayMoney"))).ForeColor = Color.Red
                        Else
                            .SubItems.Add(DF.fnFormatComma(drRow("PayMoney")))
                        End If

                        ' The memo passes through DF.fnFormatEnterReplace before it is shown in
                        ' the single-line column.
                        .SubItems.Add(DF.fnFormatEnterReplace(drRow("EtcMemo")))
                    End With
                Next
            End If

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            lvListItem.EndUpdate()
            ' This is the only reset of the wait cursor set before the query in this method.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
