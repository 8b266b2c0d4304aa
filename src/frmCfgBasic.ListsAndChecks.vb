' Loads several company configuration lists from SQL Server stored procedures into Vista list
' controls, and deletes subject and teacher records. Each list loader works in two phases. First
' it fetches rows through the form's shared command, adapter and data table, filtered by the
' current company key. Then it rebuilds the control between BeginUpdate and EndUpdate. Because the
' command and table are shared, each call replaces the previous query's parameters and rows, and
' the loaders restore the earlier selection by comparing each row's key with the control's current
' list-item key.
Imports System.Data.SqlClient
Imports NControlLibrary3
Partial Public Class frmCfgBasic
    Inherits RaldeLin.frm1ShowDialogParent


#Region "Private Functions"

    ''' <summary>
    ''' Builds one list item per attendance time setting. Columns 1 to 7 hold the entry time for
    ''' Sunday through Saturday, and columns 8 and 9 flag late and early checks. Each data row
    ''' carries a single weekday, so consecutive rows that share an AttendTimeIdx are merged into
    ''' one item.
    ''' </summary>
    Private Sub lfnUpdateList_AttendTime(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        '폼이 로드되는 중일 때 탈출
        If isFormLoadComplete = False Then
            Exit Sub
        End If

        ' Stays -1, meaning no selection, unless a created item's key matches
        ' vcCurrentListItemKey.
        Dim intSelectedIndex As Integer = -1
        ' Holds the AttendTimeIdx of the item added most recently. Starting at 0 means the first
        ' row with a nonzero index opens a new item.
        Dim dblAttendTimeIdx As Integer = 0
        Dim drDataRow As DataRow 'DataRow

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' cmdSQL, da and dtDataTable are shared with the other loaders and the delete
            ' functions, so the command type, text and parameters are all reset here before every
            ' fetch.
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_AttendTime_SELECT_For_Cfg"

            With cmdSQL.Parameters
                ' Clearing removes the previous caller's parameters, which would otherwise be sent
                ' along with @CompanyKey.
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            ' Fill adds to the rows already in the table, so clearing first keeps rows from
            ' another list's query out of this one.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch exp As Exception
            ' After a failed fetch the error is reported and execution still continues to the
            ' rebuild below, which uses whatever rows the table holds by then.
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Try
            ' Redraw stays suspended while the list is cleared and refilled. Both the normal path
            ' and the Catch call EndUpdate so that drawing resumes.
            lvListItem.BeginUpdate()  '화면 업데이트 중지
            lvListItem.Items.Clear()  '모든 항목을 지움

            '리스트뷰에 데이터 넣기
            If dtDataTable.Rows.Count > 0 Then
                ' Example: rows (5, Mon, 09:00), (5, Tue, 09:30), (7, Sun, 10:00) give two items.
                ' Item 5 gets "09:00" in column 2 and "09:30" in column 3, and item 7 gets "10:00"
                ' in column 1. Grouping only compares against the previous row, so rows for one
                ' index must arrive next to each other.
                For Each drDataRow In dtDataTable.Rows
                    '첫번째 들어오거나 AttendTimeIdx가 바뀔때 Add수행한다.

                    If dblAttendTimeIdx = drDataRow("AttendTimeIdx") Then
                        ' Only rows flagged AttendTF write a time, and other weekdays keep their
                        ' blank column. The target is the last item added, which is the item for
                        ' the current index.
                        If drDataRow("AttendTF") = True Then '요일있으면
                            'SubItem 추가
                            Select Case DF.fnFormatDateWeekday(drDataRow("WeekNumber"), DF.FormatWeek.KOR)
                                Case "일"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(1).Text = drDataRow("TimeEnter").ToString
                                Case "월"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(2).Text = drDataRow("TimeEnter").ToString
                                Case "화"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(3).Text = drDataRow("TimeEnter").ToString
                                Case "수"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(4).Text = drDataRow("TimeEnter").ToString
                                Case "목"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(5).Text = drDataRow("TimeEnter").ToString
                                Case "금"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(6).Text = drDataRow("TimeEnter").ToString
                                Case "토"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(7).Text = drDataRow("TimeEnter").ToString
                            End Select
                        End If

                    Else
                        ' A different index starts a new item and becomes the index that later
                        ' rows are compared with.
                        dblAttendTimeIdx = drDataRow("AttendTimeIdx")
                        Dim ListViewItem As System.Windows.Forms.ListViewItem = lvListItem.Items.Add(drDataRow("AttendTimeTitle"), 0)
                        ' Setting this to False lets the late and early columns keep their own
                        ' blue colour instead of the item's style.
                        ListViewItem.UseItemStyleForSubItems = False
                        ListViewItem.ImageIndex = 0
                        ListViewItem.Tag = drDataRow("AttendTimeIdx")

                        '서브아이템 9개 추가(기본-제목, Sub-1~7요일, 출결여부 )
                        ListViewItem.SubItems.Add("")
                        ListViewItem.SubItems.Add("")
                        ListViewItem.SubItems.Add("")
                        ListViewItem.SubItems.Add("")
                        ListViewItem.SubItems.Add("")
                        ListViewItem.SubItems.Add("")
                        ListViewItem.SubItems.Add("")
                        ' Columns 8 and 9 show "사용" when the late check or early check is enabled,
                        ' and are blank otherwise.
                        ListViewItem.SubItems.Add(IIf(drDataRow("LateCheckTF") = True, "사용", "")).ForeColor = Color.Blue
                        ListViewItem.SubItems.Add(IIf(drDataRow("EarlyCheckTF") = True, "사용", "")).ForeColor = Color.Blue

                        ' The row that opens a group also carries a weekday, so it goes through
                        ' the same column mapping as the merged rows.
                        If drDataRow("AttendTF") = True Then '요일있으면
                            'SubItem 추가
                            Select Case DF.fnFormatDateWeekday(drDataRow("WeekNumber"), DF.FormatWeek.KOR)
                                Case "일"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(1).Text = drDataRow("TimeEnter").ToString
                                Case "월"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(2).Text = drDataRow("TimeEnter").ToString
                                Case "화"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(3).Text = drDataRow("TimeEnter").ToString
                                Case "수"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(4).Text = drDataRow("TimeEnter").ToString
                                Case "목"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(5).Text = drDataRow("TimeEnter").ToString
                                Case "금"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(6).Text = drDataRow("TimeEnter").ToString
                                Case "토"
                                    lvListItem.Items(lvListItem.Items.Count - 1).SubItems(7).Text = drDataRow("TimeEnter").ToString
                            End Select
                        End If


                        ' Selection is checked only when an item is created, because each item
                        ' stands for one AttendTimeIdx.
                        If drDataRow("AttendTimeIdx").ToString = lvListItem.vcCurrentListItemKey Then
                            intSelectedIndex = ListViewItem.Index
                        End If

                    End If

                Next
            End If
            lvListItem.EndUpdate()
            ' The selection is applied after EndUpdate, once every item exists.
            lvListItem.vcSelectedIndex = intSelectedIndex


        Catch exp As Exception
            ' The list is unfrozen even after a failure, and items added before the exception stay
            ' in it.
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lists member grades, one item per row. Each item shows GradeName and is tagged with
    ''' GradeIdx.
    ''' </summary>
    Private Sub lfnUpdateList_Grade(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        '폼이 로드되는 중일 때 탈출
        If isFormLoadComplete = False Then
            Exit Sub
        End If

        Dim intSelectedIndex As Integer = -1
        Dim drDataRow As DataRow 'DataRow

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_MemberGrade_SELECT_For_Cfg"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()  '화면 업데이트 중지
            lvListItem.Items.Clear()  '모든 항목을 지움

            '리스트뷰에 데이터 넣기
            If dtDataTable.Rows.Count > 0 Then
                For Each drDataRow In dtDataTable.Rows
                    Dim ListViewItem As System.Windows.Forms.ListViewItem = lvListItem.Items.Add(drDataRow("GradeName"), 0)
                    ListViewItem.UseItemStyleForSubItems = False
                    ListViewItem.ImageIndex = 0
                    ListViewItem.Tag = drDataRow("GradeIdx")

                    ' The key is compared as a string, so the restored selection depends on
                    ' GradeIdx formatting the same way as vcCurrentListItemKey.
                    If drDataRow("GradeIdx").ToString = lvListItem.vcCurrentListItemKey Then
                        intSelectedIndex = ListViewItem.Index
                    End If
                Next
            End If
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = intSelectedIndex

        Catch exp As Exception
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lists point settings, one item per row. Each item shows PointDivText with the point value in
    ''' a second column and is tagged with PointDiv.
    ''' </summary>
    Private Sub lfnUpdateList_Point(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        '폼이 로드되는 중일 때 탈출
        If isFormLoadComplete = False Then
            Exit Sub
        End If

        Dim intSelectedIndex As Integer = -1
        Dim drDataRow As DataRow 'DataRow

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_PointCfg_SELECT_For_Cfg"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()  '화면 업데이트 중지
            lvListItem.Items.Clear()  '모든 항목을 지움

            '리스트뷰에 데이터 넣기
            If dtDataTable.Rows.Count > 0 Then
                For Each drDataRow In dtDataTable.Rows
                    Dim ListViewItem As System.Windows.Forms.ListViewItem = lvListItem.Items.Add(drDataRow("PointDivText"), 0)
                    ListViewItem.UseItemStyleForSubItems = False
                    ListViewItem.ImageIndex = 0
                    ListViewItem.Tag = drDataRow("PointDiv")
                    ' The point value is converted to a string first and then formatted by
                    ' fnFormatComma.
                    ListViewItem.SubItems.Add(DF.fnFormatComma(drDataRow("Point").ToString))

                    If drDataRow("PointDiv").ToString = lvListItem.vcCurrentListItemKey Then
                        intSelectedIndex = ListViewItem.Index
                    End If
                Next
            End If
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = intSelectedIndex


        Catch exp As Exception
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lists discount programs. The image is 0 for programs in use and 1 otherwise, followed by
    ''' columns for amount, thousand-cut, use flag and registration date.
    ''' </summary>
    Private Sub lfnUpdateList_Discount(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        '폼이 로드되는 중일 때 탈출
        If isFormLoadComplete = False Then
            Exit Sub
        End If

        Dim intSelectedIndex As Integer = -1
        Dim drDataRow As DataRow 'DataRow

        ' Unlike the other loaders, the wait cursor is set only inside the Try.
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_DISCOUNTPROGRAM_SELECT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()  '화면 업데이트 중지
            lvListItem.Items.Clear()  '모든 항목을 지움

            '리스트뷰에 데이터 넣기
            If dtDataTable.Rows.Count > 0 Then
                For Each drDataRow In dtDataTable.Rows
                    Dim ListViewItem As System.Windows.Forms.ListViewItem = lvListItem.Items.Add(drDataRow("ProgramName"), IIf(drDataRow("UseTF"), 0, 1))
                    ListViewItem.UseItemStyleForSubItems = False
                    ListViewItem.Tag = drDataRow("Idx")

                    ' RateType chooses the unit. True shows the rate with "%" (10 becomes "10%"),
                    ' and False shows the fnFormatComma-formatted amount followed by "원".
                    If drDataRow("RateType") Then
                        ListViewItem.SubItems.Add(drDataRow("DiscountRate") & "%")
                    Else
                        ListViewItem.SubItems.Add(DF.fnFormatComma(drDataRow("DiscountRate")) & "원")
                    End If

                    ' "○" marks programs that have ThousandCutTF set, and other programs get a
                    ' blank cell so the column count stays the same.
                    If drDataRow("ThousandCutTF") Then
                        ListViewItem.SubItems.Add("○")
                    Else
                        ListViewItem.SubItems.Add("")
                    End If


                    ' The use column is coloured per cell, green "○" or red "×", which works
                    ' because UseItemStyleForSubItems is False.
                    If drDataRow("UseTF") Then
                        ListViewItem.SubItems.Add("○").ForeColor = Color.Green
                    Else
                        ListViewItem.SubItems.Add("×").ForeColor = Color.Red
                    End If

                    ' RegDate is cast to Date and shown in the current culture's short date
                    ' format.
                    ListViewItem.SubItems.Add(CType(drDataRow("RegDate"), Date).ToShortDateString)

                    If drDataRow("Idx").ToString = lvListItem.vcCurrentListItemKey Then
                        intSelectedIndex = ListViewItem.Index
                    End If
                Next
            End If
            lvListItem.EndUpdate()
            lvListItem.vcSelectedIndex = intSelectedIndex


        Catch exp As Exception
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lists credit cards. The image index comes from fnGetBankLogoIndex, called with an empty
    ''' first argument and the card name. For example, CardRate 2.5 and PayCycle 3 show as "2.5%"
    ''' and "3일".
    ''' </summary>
    Private Sub lfnUpdateList_Card(ByVal lvListItem As NControlLibrary3.VistaControls.VistaList)

        '폼이 로드되는 중일 때 탈출
        If isFormLoadComplete = False Then
            Exit Sub
        End If

        Dim intSelectedIndex As Integer = -1
        Dim drDataRow As DataRow 'DataRow

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Company_CREDITCARD_SELECT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
            End With
            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Try
            lvListItem.BeginUpdate()  '화면 업데이트 중지
            lvListItem.Items.Clear()  '모든 항목을 지움

            '리스트뷰에 데이터 넣기
            If dtDataTable.Rows.Count > 0 Then
                For Each drDataRow In dtDataTable.Rows
                    Dim ListViewItem As System.Windows.Forms.ListViewItem = lvListItem.Items.Add(drDataRow("CardName"), fnGetBankLogoIndex("", drDataRow("CardName")))
                    ListViewItem.UseItemStyleForSubItems = False
                    ListViewItem.Tag = drDataRow("Idx")
                    ListViewItem.SubItems.Add(drDataRow("CardRate") & "%")
                    ListViewItem.SubItems.Add(drDataRow("PayCycle") & "일")

                    If drDataRow("Idx").ToString = lvListItem.vcCurrentListItemKey Then
                        intSelectedIndex = ListViewItem.Index
                    End If
                Next
            End If
            lvListItem.EndUpdate()
            ' If no card row matches vcCurrentListItemKey, this stays -1 and the card
            ' list is left with no selection.
            lvListItem.vcSelectedIndex = intSelectedIndex

        Catch exp As Exception
            lvListItem.EndUpdate()
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Always returns True because no checks are performed, so any caller's validation step passes.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean

        Dim blnReturn As Boolean = True


        Return blnReturn
    End Function

    ''' <summary>
    ''' Deletes one subject of the current company by index, and returns True only when the
    ''' procedure's scalar result is positive.
    ''' </summary>
    Private Function lfnDeleteSubject(ByVal intSubjectIdx As Integer) As Boolean

        Dim blnReturn As Boolean = False
        Dim intRowCount As Integer = 0
        Try

            ' Stored procedure parameters are matched by name, so the order in which they are
            ' added does not matter.
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Subject_DELETE"

                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@Idx", SqlDbType.Int).Value = intSubjectIdx

                End With

                ' The shared connection is opened only for this call, and the Finally closes it
                ' whether or not execution succeeds.
                strConn.Open()
                ' A null result (Nothing) converts to 0 and counts as a failure. A value that
                ' cannot be converted throws, and that error is reported by the Catch.
                intRowCount = CType(.ExecuteScalar(), Integer)
            End With


        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            strConn.Close()
        End Try

        ' A positive result means success and 0 means a silent failure. A negative result is
        ' reported with the procedure name and the code. If an exception occurred above, the count
        ' is still 0, so False is returned without a second report.
        Select Case intRowCount
            Case Is > 0 '성공
                blnReturn = True

            Case 0 '실패

            Case Else 'RETURN error
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intRowCount, "")
        End Select

        Return blnReturn

    End Function

    ''' <summary>
    ''' Deletes one teacher of the current company by index. It follows the same open, execute,
    ''' close and result mapping as the subject delete.
    ''' </summary>
    Private Function lfnDeleteTeacher(ByVal intTeacherIdx As Integer) As Boolean

        Dim blnReturn As Boolean = False
        Dim intRowCount As Integer = 0
        Try

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_Teacher_DELETE"

                With .Parameters
                    .Clear()
                    ' The parameters are added in a different order than in the subject delete,
                    ' which is harmless because the names do the binding.
                    .Add("@Idx", SqlDbType.Int).Value = intTeacherIdx
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY

                End With

                strConn.Open()
                intRowCount = CType(.ExecuteScalar(), Integer)
            End With


        Catch exp As Exception
            Call FUNC_REPORT.fnErrorReport(Me.Text, exp)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            strConn.Close()
        End Try

        ' The scalar result is mapped the same way as in the subject delete: positive is True, 0
        ' is a silent False, and a negative value is reported.
        Select Case intRowCount
            Case Is > 0 '성공
                blnReturn = True

            Case 0 '실패

            Case Else 'RETURN error
                Call FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, intRowCount, "")
        End Select

        Return blnReturn

    End Function

#End Region

End Class
