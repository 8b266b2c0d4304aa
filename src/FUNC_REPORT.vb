''' <summary>
''' Forwards error reports to an external reporting library and writes user activity records to the
''' database through a stored procedure. The error-report overloads narrow down to one that first
''' dismisses any visible message box, then passes the sender, message, stack trace and memo on
''' together with the admin flag, product name and version. The activity-logging overloads build a
''' one-character work code from WorkingLogDiv and insert it with the current user index, form name
''' and memos. Logging is skipped for user index 0 or a super admin. A failed insert returns False
''' and is itself routed through the error reporter.
''' </summary>
Module FUNC_REPORT
    Public Enum WorkingLogDiv
        [Non] = 0
        [Show] = 1
        [Run] = 2
        [Insert] = 3
        [Update] = 4
        [Delete] = 5
        [Print] = 6
        [Window] = 7
    End Enum


    ''' <summary>
    ''' 버그를 리포트 한다.
    ''' </summary>
    ''' <param name="strSender">오류가 나는 Sub, Function 위치</param>
    ''' <param name="ex">오류</param>
    Public Sub fnErrorReport(ByVal strSender As String, ByVal ex As Exception)
        ' Uses an empty memo so every report goes through the same four-string overload.
        Call fnErrorReport(strSender, ex, "")
    End Sub

    ''' <summary>
    ''' 버그를 리포트 한다.
    ''' </summary>
    ''' <param name="strSender">오류가 나는 Sub, Function 위치</param>
    ''' <param name="ex">오류</param>
    ''' <param name="strEtcMemo">기타내용</param>
    Public Sub fnErrorReport(ByVal strSender As String, ByVal ex As Exception, ByVal strEtcMemo As String)
        ' Splits the exception into message and stack trace, so ex must not be Nothing.
        Call fnErrorReport(strSender, ex.Message, ex.StackTrace, strEtcMemo)
    End Sub

    ''' <summary>
    ''' 버그를 리포트 한다.
    ''' </summary>
    ''' <param name="strSender">오류가 나는 Sub, Function 위치</param>
    ''' <param name="strExMessage">오류메시지</param>
    ''' <param name="strEtcMemo">기타내용</param>
    Public Sub fnErrorReport(ByVal strSender As String, ByVal strExMessage As String, ByVal strExTrann As String, ByVal strEtcMemo As String)
        Try
            ' Any failure while hiding is swallowed so the report below still goes out.
            MessageBox.Hide()
        Catch ex As Exception

        End Try
        Call NControlLibrary3.DF.fnErrorReport(VAR_IS_ADMIN, My.Application.Info.ProductName, System.Windows.Forms.Application.ProductVersion, strSender, strExMessage, strExTrann, strEtcMemo)
    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////
    '사용자 작업내역을 추가합니다.
    '/////////////////////////////////////////////////////////////////////////////////////
    ''' <summary>
    ''' 사용자 작업내역을 로그에 추가합니다.
    ''' </summary>
    ''' <returns>작업내역 추가 실패시 False 반환</returns>
    ''' <remarks></remarks>
    Public Function fnAddWorking(ByVal strFormName As String, _
                                 ByVal WorkDiv As WorkingLogDiv, _
                                 ByVal Work As String) As Boolean
        Return fnAddWorking(strFormName, WorkDiv, Work, "")
    End Function

    ''' <summary>
    ''' 사용자 작업내역을 로그에 추가합니다.
    ''' </summary>
    ''' <returns>작업내역 추가 실패시 False 반환</returns>
    ''' <remarks></remarks>
    Public Function fnAddWorking(ByVal strFormName As String, _
                                 ByVal WorkDiv As WorkingLogDiv, _
                                 ByVal Work As String, _
                                 ByVal WorkMemo As String) As Boolean
        ' False is the default result until the insert succeeds.
        fnAddWorking = False
        ' A user index of 0 skips logging but returns True, so callers do not treat it as a
        ' failure.
        If VAR_USER_Idx = 0 Then
            Return True
        End If

        ' Super-admin activity is never written and also counts as success.
        If VAR_IS_SUPER_ADMIN = True Then
            Return True
        End If
        ' chkFlag is never changed, so the logging block always runs once the checks above pass.
        Dim chkFlag As Boolean = True
        Dim stgWorkLogDiv As String = ""

        If chkFlag = True Then
            ' For example, WorkingLogDiv.Update becomes "4" for the Char parameter.
            Select Case WorkDiv
                Case FUNC_REPORT.WorkingLogDiv.Non
                    stgWorkLogDiv = "0"
                Case FUNC_REPORT.WorkingLogDiv.Show
                    stgWorkLogDiv = "1"
                Case FUNC_REPORT.WorkingLogDiv.Run
                    stgWorkLogDiv = "2"
                Case FUNC_REPORT.WorkingLogDiv.Insert
                    stgWorkLogDiv = "3"
                Case FUNC_REPORT.WorkingLogDiv.Update
                    stgWorkLogDiv = "4"
                Case FUNC_REPORT.WorkingLogDiv.Delete
                    stgWorkLogDiv = "5"
                Case FUNC_REPORT.WorkingLogDiv.Print
                    stgWorkLogDiv = "6"
                Case FUNC_REPORT.WorkingLogDiv.Window
                    stgWorkLogDiv = "7"
            End Select

            Dim DH_Sql As SqlClient.SqlCommand
            ' A new connection is made on each call and released in the Finally block.
            Dim DH_Conn As New SqlClient.SqlConnection(VARS_DBCONNECT.ConnectionString)
            DH_Sql = DH_Conn.CreateCommand
            Try
                With DH_Sql
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_User_JobLog_INSERT"
                    With .Parameters
                        .Clear()
                        .Add("@UserIdx", SqlDbType.Int).Value = VAR_USER_Idx
                        .Add("@MeText", SqlDbType.VarChar).Value = strFormName
                        .Add("@JobLogDiv", SqlDbType.Char).Value = stgWorkLogDiv
                        .Add("@JobMemo", SqlDbType.VarChar).Value = Work
                        .Add("@EtcMemo", SqlDbType.VarChar).Value = WorkMemo
                    End With
                    ' Opening inside the Try means a connection failure is also caught, reported
                    ' and returned as False.
                    DH_Conn.Open()
                    .ExecuteNonQuery()

                    ' Set only after ExecuteNonQuery finishes without throwing.
                    fnAddWorking = True
                End With

            Catch ex As Exception
                fnAddWorking = False

                ' Logging errors go through the same reporter as the rest of the application.
                Call fnErrorReport("FUNC_REPORT:fnAddWorking", ex)
            Finally
                ' Runs on both success and failure, so no connection is left open.
                DH_Conn.Close()
            End Try

        End If '>>> If chkFlag = True Then
    End Function


End Module
