' Shows one day's member attendance in the lvTodayAttend list and details for a single member,
' using data from stored procedures. Both public methods run their queries through the same
' command, adapter and DataTable fields, so each query overwrites the other's rows.
' fnUpdateList_MemberAttend rebuilds the whole list with a status filter. fnSetMemberAttend
' updates the status icons and the member fields, then appends one row to the end of the list.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread

Imports NControlLibrary3
#End Region

Public Class ucMdiAttendListPanel

#Region "--전역변수--------------------------------------"
#End Region

#Region "데이터베이스관련 변수설정----------------------------------------------"
    ''' <summary>
    ''' The connection is never opened here, because SqlDataAdapter.Fill opens a closed connection
    ''' and closes it again afterwards.
    ''' </summary>
    Private strConn As New SqlConnection(VARS_DBCONNECT.ConnectionString())
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader
    Private da As New SqlDataAdapter
    ''' <summary>
    ''' Shared result table: each query clears it and refills it, so its rows belong only to the
    ''' query that ran last.
    ''' </summary>
    Private dtDataTable As New DataTable
#End Region

    Sub fnUpdateList_MemberAttend(ByVal strAttendDIv As String)
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UP_Member_Attend_SELECT_FOR_AttendListPanel"

                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@AttendDiv", SqlDbType.VarChar).Value = strAttendDIv
                End With

                da.SelectCommand = cmdSQL

                ' Because the table is cleared before Fill, a failed query is reported, and the
                ' list below is still rebuilt from whatever the table holds after the failure.
                dtDataTable.Clear()
                da.Fill(dtDataTable)
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            lvTodayAttend.BeginUpdate()
            lvTodayAttend.Items.Clear()

            ' Any nonzero row count counts as True, so an empty result leaves the list cleared.
            If dtDataTable.Rows.Count Then
                For Each dr As DataRow In dtDataTable.Rows
                    ' The item text is RegDate formatted as hours and minutes. Image 0 is only the
                    ' starting value, and the Select below replaces it.
                    With lvTodayAttend.Items.Add(DF.fnFormatDate(dr("RegDate").ToString, DF.DateFormat.HHMM), 0)
                        ' Without this setting, the ForeColor given to the status subitem below
                        ' would not show.
                        .UseItemStyleForSubItems = False

                        ' A code outside A–E keeps image 0 and gets no status column. For example,
                        ' "B" gives image 1 and orange status text.
                        Select Case dr("AttendDiv").ToString
                            Case "A" : .ImageIndex = 0
                            Case "B" : .ImageIndex = 1
                            Case "C" : .ImageIndex = 2
                            Case "D" : .ImageIndex = 3
                            Case "E" : .ImageIndex = 4
                        End Select

                        ' The row's AttendIdx goes into the Tag along with the row.
                        .Tag = New CLAS_MEMBER(dr, dr("AttendIdx"))

                        .SubItems.Add(dr("MemberName").ToString)

                        Select Case dr("AttendDiv").ToString
                            Case "A" : .SubItems.Add(dr("StatusText").ToString).ForeColor = Color.Green
                            Case "B" : .SubItems.Add(dr("StatusText").ToString).ForeColor = Color.Orange
                            Case "C" : .SubItems.Add(dr("StatusText").ToString).ForeColor = Color.Orange
                            Case "D" : .SubItems.Add(dr("StatusText").ToString).ForeColor = Color.Blue
                            Case "E" : .SubItems.Add(dr("StatusText").ToString).ForeColor = Color.Red
                        End Select
                    End With
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            lvTodayAttend.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub


    Sub fnSetMemberAttend(ByVal intMemberIdx As Integer,
                          ByVal strMemberName As String,
                          ByVal strAttendDiv As String,
                          ByVal blnSmsTF As Boolean,
                          ByVal dtpAttendTime As Date)
        ' For example, "C" sets picIconAttend to 3 and picIconHome to 1. An empty or unknown code
        ' gives 3 and 4.
        Select Case strAttendDiv
            Case "A", "B"
                picIconAttend.ImageIndex = 0 : picIconHome.ImageIndex = 4
            Case "C", "D"
                picIconAttend.ImageIndex = 3 : picIconHome.ImageIndex = 1
            Case Else
                picIconAttend.ImageIndex = 3 : picIconHome.ImageIndex = 4
        End Select

        If blnSmsTF Then
            picIconSms.ImageIndex = 2
        Else
            picIconSms.ImageIndex = 5
        End If

        ' This query replaces the list data held in dtDataTable, but the list items already shown
        ' stay as they are.
        Try
            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Member_SELECT_For_Modify"

                With .Parameters
                    .Clear()

                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intMemberIdx
                End With

                da.SelectCommand = cmdSQL

                dtDataTable.Clear()
                da.Fill(dtDataTable)
            End With

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            If dtDataTable.Rows.Count Then
                For Each dr As DataRow In dtDataTable.Rows
                    ' The photo is loaded by member index once for each returned row.
                    picMemberPhoto.Image = fnReturnMemberPhoto(intMemberIdx)

                    txtName.Text = dr("MemberName").ToString
                    txtSchoolID.Text = dr("SchoolID").ToString
                    txtNickname.Text = dr("NickName").ToString

                    ' With an empty attend code, only the name, school ID and nickname fields are
                    ' filled, and no list row is added.
                    If strAttendDiv.Length Then
                        ' The row uses the time passed in, not a time from the database. Its
                        ' status text uses fixed labels instead of StatusText.
                        With lvTodayAttend.Items.Add(DF.fnFormatDate(dtpAttendTime, DF.DateFormat.HHMM), 0)
                            .UseItemStyleForSubItems = False

                            Select Case strAttendDiv
                                Case "A" : .ImageIndex = 0
                                Case "B" : .ImageIndex = 1
                                Case "C" : .ImageIndex = 2
                                Case "D" : .ImageIndex = 3
                                Case "E" : .ImageIndex = 4
                            End Select

                            ' Unlike the list refresh, this passes 0 instead of an AttendIdx.
                            .Tag = New CLAS_MEMBER(dr, 0)

                            .SubItems.Add(dr("MemberName").ToString)

                            Select Case strAttendDiv
                                Case "A" : .SubItems.Add("출석").ForeColor = Color.Green
                                Case "B" : .SubItems.Add("지각").ForeColor = Color.Orange
                                Case "C" : .SubItems.Add("조퇴").ForeColor = Color.Orange
                                Case "D" : .SubItems.Add("귀가").ForeColor = Color.Blue
                                Case "E" : .SubItems.Add("결석").ForeColor = Color.Red
                            End Select
                        End With

                        ' Items.Add appends to the end, so the last item is the row just added. It
                        ' is selected and then scrolled into view.
                        lvTodayAttend.Items(lvTodayAttend.Items.Count - 1).Selected = True
                        lvTodayAttend.Items(lvTodayAttend.Items.Count - 1).EnsureVisible()
                    End If
                Next
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnAttend_Click(sender As Object, e As EventArgs) Handles btnAttend.Click
        Call fnUpdateList_MemberAttend("A")
    End Sub

    Private Sub btnHome_Click(sender As Object, e As EventArgs) Handles btnHome.Click
        Call fnUpdateList_MemberAttend("D")
    End Sub

    Private Sub btnAbsent_Click(sender As Object, e As EventArgs) Handles btnAbsent.Click
        Call fnUpdateList_MemberAttend("E")
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' An empty string is sent as @AttendDiv, so the rows returned depend entirely on how the
        ' procedure treats an empty filter.
        Call fnUpdateList_MemberAttend("")
    End Sub

    ''' <summary>
    ''' Copies the given text into txtBillingDate without checking it.
    ''' </summary>
    Public Sub sbUpdateBillDate(ByVal inBilldate As String)
        Me.txtBillingDate.Text = inBilldate
    End Sub
End Class
