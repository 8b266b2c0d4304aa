''' <summary>
''' Lets a member pick one of three paid online tests, confirms the no-refund condition, and then
''' starts the chosen test in an embedded browser. Each test button stores a test key and calls
''' sbTestStart. sbTestStart asks fnWmTestStart to register a pay id through a stored procedure,
''' then builds an auto-running HTML form carrying that id and its hash. The member index passed to
''' the constructor is shared by both steps. The Detail and Sample buttons only open fixed web
''' pages.
''' </summary>
Public Class frmWmTestSelect


    Public Sub New(ByVal inMemberIdx As Integer)
        ' InitializeComponent runs first so the designer controls exist before any handler can
        ' fire.
        Call InitializeComponent()
        Me.intMemberIdx = inMemberIdx
    End Sub

    Private intMemberIdx As Integer

    ''' <summary>
    ''' Holds the key of the last test button pressed, even if the member then cancels or the start
    ''' fails. fnReturnTestKey reports that key to callers.
    ''' </summary>
    Private strTestKey As String

    Public Function fnReturnTestKey() As String
        Return strTestKey
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Despite its name, this button opens a new frmWmPriceHelp as a modal dialog and does not
        ' close this form.
        Call New frmWmPriceHelp().ShowDialog()
    End Sub

    Private Sub btnTest1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest1.Click
        ' The key is set before sbTestStart because that method reads strTestKey to choose which
        ' HTML form to build.
        strTestKey = "fitness"
        Call sbTestStart(1)
    End Sub

    Private Sub btnTest2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest2.Click
        strTestKey = "tmg"
        Call sbTestStart(2)
    End Sub

    Private Sub btnTest3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest3.Click
        strTestKey = "lnt"
        Call sbTestStart(3)

    End Sub


    Private Sub btnTest1Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest1Detail.Click
        Call NControlLibrary3.DF.fnViewWebPage("http://www.portal.example/main.html?spage=planus&dpage=fitness")
    End Sub

    Private Sub btnTest1Sample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest1Sample.Click
        Call NControlLibrary3.DF.fnViewWebPage("http://www.portal.example/spage/planus/fitness_sample.php")
    End Sub


    Private Sub btnTest2Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest2Detail.Click
        Call NControlLibrary3.DF.fnViewWebPage("http://www.portal.example/main.html?spage=planus&dpage=tmg")

    End Sub

    Private Sub btnTest2Sample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest2Sample.Click
        Call NControlLibrary3.DF.fnViewWebPage("http://www.portal.example/spage/planus/tmg_sample.php")
    End Sub

    Private Sub btnTest3Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest3Detail.Click
        Call NControlLibrary3.DF.fnViewWebPage("http://www.portal.example/main.html?spage=planus&dpage=bmt")
    End Sub

    Private Sub btnTest3Sample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest3Sample.Click

    End Sub


    Private Sub sbTestStart(ByVal intTestDiv As Integer)
        If MsgBox("온라인 콘텐츠의 특성상 검사가 시작되면 환불이 불가능합니다." & vbCrLf & "검사를 시작하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            Try
                Dim strPayId As String = ""
                Dim strForm As String = ""
                strPayId = fnWmTestStart(Me.intMemberIdx, intTestDiv)
                ' An empty pay id means fnWmTestStart either showed a message or reported an
                ' error, so no page is loaded.
                If strPayId.Length > 0 Then

                    If strTestKey = "fitness" Then

                        ' For "fitness", the form has no ACTION. Submission is left to wm_call_TMG
                        ' from a script loaded from the configured base URL. wm_user_name holds
                        ' the member index again, URL-encoded with the system default encoding.
                        strForm = "<html>" +
                        "<head>" +
                        "<SCRIPT LANGUAGE=""JavaScript"" SRC=""" & My.Settings.SET_CFG_WiseMentorURL & "/cp/js/gate_tmg.js""></SCRIPT>" +
                        "</head>" +
                        "<body>" +
                        "<FORM METHOD=POST NAME=""wm_call_wisementor"">" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_etc"" value=""raldelin"">" +
                        " <INPUT TYPE=""hidden"" NAME=""wm_portal"" value=""ngram"">" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_test"" value=""" + strTestKey + """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_user_uid"" value=""" & intMemberIdx & """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_user_name"" value=""" & System.Web.HttpUtility.UrlEncode(CStr(intMemberIdx), System.Text.Encoding.Default) & """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_pay"" value=""Y"">" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_pay_id"" value=""" + strPayId + """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_encrypted_uid"" value=""" & NControlLibrary3.DF.fnReturnWebMD5(strPayId & "1234") & """>" +
                        "</FORM>" +
                        "<SCRIPT> wm_call_TMG(); </SCRIPT>" +
                        "</body>" +
                        "<html>"
                    Else

                        ' The other tests post the form straight to a fixed address, targeting a
                        ' new 700×800 window named cp_fitness_test.
                        strForm = "<html>" +
                        "<body>" +
                        "<FORM METHOD=POST NAME=""wm_call_wisementor"" ACTION=""http://www.service.example/VelsazaService/WiseMentor/WmTestRequest.asp"">" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_etc"" value=""raldelin"">" +
                        " <INPUT TYPE=""hidden"" NAME=""wm_test"" value=""" + strTestKey + """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_user_uid"" value=""" & intMemberIdx & """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_user_name"" value=""" & System.Web.HttpUtility.UrlEncode(CStr(intMemberIdx), System.Text.Encoding.Default) & """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_pay_id"" value=""" + strPayId + """>" +
                        "<INPUT TYPE=""hidden"" NAME=""wm_encrypted_uid"" value=""" & NControlLibrary3.DF.fnReturnWebMD5(strPayId & "1234") & """>" +
                        "</FORM>" +
                        "<SCRIPT>window.open('', 'cp_fitness_test', 'width=700, height=800, scrollbars');" +
                        "document.wm_call_wisementor.target=""cp_fitness_test"";" +
                        "document.wm_call_wisementor.submit();" +
                        "</SCRIPT>" +
                        "</body>" +
                        "<html>"
                    End If

                    ' Setting DocumentText loads the page into wbTest, and its inline script then
                    ' runs the call or submission.
                    wbTest.DocumentText = strForm

                End If
            Catch ex As Exception
                Call FUNC_REPORT.fnErrorReport(Me.Text, ex)
            End Try
      
    End Sub


    ''' <summary>
    ''' Returns the new pay id on success and an empty string otherwise.
    ''' </summary>
    Public Function fnWmTestStart(ByVal intMemberIdx As Integer, ByVal intTestDiv As Integer) As String
        Dim tbResult As New DataTable
        Dim strReturn As String = ""
        Dim Result As String = ""
        Dim strPayId As String = ""
        Dim strHash As String = ""

        Try
            ' Takes three characters from index 5 of the company key and appends the current tick
            ' count. For example, "ABC" plus 638000000000000000 gives "ABC638000000000000000". A
            ' company key shorter than 8 characters throws here, and the catch reports it.
            strPayId = mdGlobalVars.VAR_COMPANY_KEY.Substring(5, 3) + Now.Ticks.ToString
            strHash = NControlLibrary3.DF.fnReturnWebMD5(strPayId & "1234")
            ' The procedure's scalar result is turned into a string before the checks below.
            Result = CStr(mdCommonFunction.fnGetExecProcScalar(Me.Text, "SP_WiseMentor_TestResult_INSERT", _
            New SqlClient.SqlParameter("@CompanyKey", mdGlobalVars.VAR_COMPANY_KEY), _
            New SqlClient.SqlParameter("@MemberIdx", intMemberIdx), _
            New SqlClient.SqlParameter("@WmPayId", strPayId), _
            New SqlClient.SqlParameter("@WmHash", strHash), _
            New SqlClient.SqlParameter("@WmDivIdx", intTestDiv)))
            ' Cases are tried in order. Text ordering after "0" yields the pay id. The exact text
            ' "-101" shows the insufficient-balance message. Anything else is reported as a query
            ' error. Every outcome except the first leaves strReturn empty.
            Select Case Result
                Case Is > CStr(0)
                    strReturn = strPayId
                Case CStr(-101)
                    Call mdCommonFunction.fnMessageBox(NControlLibrary3.DF.MessageType.eOkOnly, "검사비 잔액이 부족하여 검사를 진행할 수 없습니다.")
                Case Else
                    Call FUNC_REPORT.fnErrorReport("FUNC_WISEMENTOR:fnWmTestStart", "쿼리오류", "SP_WiseMentor_TestResult_INSERT", Result)
            End Select

        Catch ex As Exception
            Call FUNC_REPORT.fnErrorReport("FUNC_WISEMENTOR:fnWmTestStart", ex)
        End Try
        ' Reached after a caught exception as well, so callers always receive a string.
        Return strReturn

    End Function


End Class
