Imports NControlLibrary3

''' <summary>
''' Form that takes a test-result index, reads that result's stored details and then makes an
''' embedded browser start a new run of the same test. The constructor stores the index. On load,
''' UpdateInfo_WmTestResult queries the result, fills the name and date boxes and sets four private
''' fields. sbTestRestart then builds an HTML page from those fields and loads it into wbTest.
''' Errors in either step go to fnErrorReport rather than propagating.
''' </summary>
Public Class frmWmTestRestart
    ''' <summary>
    ''' Filled only by UpdateInfo_WmTestResult; an empty value here later tells sbTestRestart that
    ''' no result was found.
    ''' </summary>
    Private strWmPayId As String = ""
    Private strTestKey As String = ""
    Private strMemberCode As String = ""
    Private strMemberName As String = ""

    ''' <summary>
    ''' The index is only stored here; the query runs later, on Load.
    ''' </summary>
    Public Sub New(ByVal intWmIdx As Int32)
        InitializeComponent()

        intIdx = intWmIdx
    End Sub

    ''' <summary>
    ''' Order matters: sbTestRestart reads only the fields set by the query, so it must run second.
    ''' </summary>
    Private Sub frmPlanusWiseMentorTestRestart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateInfo_WmTestResult()

        sbTestRestart()
    End Sub

#Region "UpdateInfo_WmTestResult() : Private Sub : 수정정보 쿼리"
    Private Sub UpdateInfo_WmTestResult()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Results are filtered by VAR_COMPANY_KEY as well as the index, so an index from
            ' another company returns no rows.
            dtDataTable = fnGetExecProcSELECT(Me.Text, "SP_WiseMentor_TestResult_SELECT_FOR_Modify", _
                                         New SqlClient.SqlParameter("@CompanyKey", VAR_COMPANY_KEY), _
                                         New SqlClient.SqlParameter("@WmTestIdx", intIdx))

            ' With no rows every field stays empty, so no page is built. With several rows the
            ' loop overwrites each field and the last row's values remain.
            If dtDataTable.Rows.Count > 0 Then
                For Each dr As DataRow In dtDataTable.Rows
                    With dr
                        txtWmTestName.Text = .Item("WmTestName")
                        txtRegDate.Text = .Item("RegDate")

                        strWmPayId = .Item("WmPayId")
                        strTestKey = .Item("WmTestKey")
                        strMemberCode = .Item("MemberIdx")
                        strMemberName = .Item("MemberName")
                    End With
                Next
            End If
        Catch ex As Exception
            ' The exception is reported and swallowed, so Load still goes on to sbTestRestart with
            ' whatever fields were set before the failure.
            Call fnErrorReport(Me.Text, ex)
        Finally
            ' Runs on success and on error, so the wait cursor is always cleared.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "sbTestRestart() : Private Sub : 재검사"
    ''' <summary>
    ''' Builds a self-submitting page whose hidden inputs carry the test key, member code,
    ''' URL-encoded member name and pay id.
    ''' </summary>
    Private Sub sbTestRestart()
        Try
            Dim strHTML As String = ""

            ' Skips everything when no result was loaded, leaving the browser blank.
            If strWmPayId.Length > 0 Then
                ' The "fitness" key loads a script from the configured URL setting and calls its
                ' wm_call_TMG function. Every other key posts the form itself.
                If strTestKey = "fitness" Then
                    ' The member name is URL-encoded with the system's default ANSI code page, not
                    ' UTF-8.
                    strHTML = "<html>" & _
                             "<head>" & _
                             "<SCRIPT LANGUAGE=""JavaScript"" SRC=""" & My.Settings.SET_CFG_WiseMentorURL & "/cp/js/gate_tmg.js""></SCRIPT>" & _
                             "</head>" & _
                             "<body>" & _
                             "<FORM METHOD=POST NAME=""wm_call_wisementor"">" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_etc"" value=""raldelin""> " & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_portal"" value=""ngram"">" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_test"" value=""" & strTestKey & """>" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_user_uid"" value=""" & strMemberCode & """>" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_user_name"" value=""" & System.Web.HttpUtility.UrlEncode(strMemberName, System.Text.Encoding.Default) & """>" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_pay"" value=""Y"">" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_pay_id"" value=""" & strWmPayId & """>" & _
                             "<INPUT TYPE=""hidden"" NAME=""wm_encrypted_uid"" value=""" & DF.fnReturnWebMD5(strWmPayId & "1234") & """>" & _
                             "</FORM>" & _
                             "<SCRIPT> wm_call_TMG(); </SCRIPT>" & _
                             "</body>" & _
                             "<html>"
                Else
                    ' The script opens a 700x800 popup named cp_fitness_test and targets the form
                    ' at it, so the test appears in that window rather than in wbTest.
                    strHTML = "<html>" & _
                              "<body>" & _
                              "<FORM METHOD=POST NAME=""wm_call_wisementor"" ACTION=""http://www.service-host.example/Service/WiseMentor/WmTestRequest.asp"">" & _
                              "<INPUT TYPE=""hidden"" NAME=""wm_etc"" value=""raldelin""> " & _
                              "<INPUT TYPE=""hidden"" NAME=""wm_test"" value=""" & strTestKey & """>" & _
                              "<INPUT TYPE=""hidden"" NAME=""wm_user_uid"" value=""" & strMemberCode & """>" & _
                              "<INPUT TYPE=""hidden"" NAME=""wm_user_name"" value=""" & System.Web.HttpUtility.UrlEncode(strMemberName, System.Text.Encoding.Default) & """>" & _
                              "<INPUT TYPE=""hidden"" NAME=""wm_pay_id"" value=""" & strWmPayId & """>" & _
                              "<INPUT TYPE=""hidden"" NAME=""wm_encrypted_uid"" value=""" & DF.fnReturnWebMD5(strWmPayId & "1234") & """>" & _
                              "</FORM>" & _
                              "<SCRIPT>window.open('', 'cp_fitness_test', 'width=700, height=800, scrollbars');document.wm_call_wisementor.target=""cp_fitness_test"";document.wm_call_wisementor.submit();</SCRIPT>" & _
                              "</body>" & _
                              "<html>"
                End If

                ' Setting DocumentText makes the control render the page, which starts the
                ' embedded script.
                wbTest.DocumentText = strHTML
            End If
        Catch ex As Exception
            Call fnErrorReport(Me.Text, ex)
        End Try
    End Sub
#End Region
End Class
