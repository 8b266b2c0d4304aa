' Shows and saves a company's registration details in a user control, using SQL Server stored
' procedures. A caller sets the user fields and the e-mail/mobile values, can call fnUpdateInfo to
' load an existing company, and then calls fnSetSave, which validates the form and runs lfnSave.
' The isInsert flag links these steps: loading a record, or getting a new key from a first save,
' clears it, so later saves update that key. Load and save share one command, adapter, table and
' connection, and each opens and closes the connection itself; the address search also passes that
' connection to its dialog.
Imports NControlLibrary3
Imports System.Data.SqlClient
Imports RaldeLin.CommonModule



Public Class ucCompanyInfo

#Region "변수선언"
    Private strCompanyKey As String = "" '회사키
    Private strUserID As String = "ab" 'null이면 등록모드, 값이 있으면 수정모드임
    Private strUserName As String = ""  '사용자 이름
    Private strUserJumin As String = ""  '사용자 주민번호
    Private drTcGroupRow As DataRow
    Private strCompanyStatus As String = "N" 'N 정보없음, Y: 승인완료, R:승인요청, B:거절, W: 보완요청

    Private strEmail As String = ""
    Private strMobile As String = ""

#End Region

#Region "프로퍼티"
    Public ReadOnly Property fnCompanyKey() As String
        Get
            Return strCompanyKey
        End Get

    End Property

    Public WriteOnly Property fnUserID() As String
        Set(ByVal Value As String)
            strUserID = Value
        End Set

    End Property
    Public WriteOnly Property fnUserName() As String
        Set(ByVal Value As String)
            strUserName = Value
        End Set

    End Property
    Public WriteOnly Property fnUserJumin() As String
        Set(ByVal Value As String)
            strUserJumin = Value
        End Set

    End Property
#End Region
    ''' <summary>
    ''' 회사정보 업데이트
    ''' </summary>
    ''' <param name="inTempCompanyKey"></param>
    ''' <remarks></remarks>
    Public Sub fnUpdateInfo(ByVal inTempCompanyKey As String)
        Dim drRow As DataRow
        ' An empty key leaves the form untouched. The key is stored before the query, so it stays
        ' set for later saves even if loading fails.
        If inTempCompanyKey.Length = 0 Then Exit Sub
        strCompanyKey = inTempCompanyKey

        Try

            Me.Cursor = Cursors.WaitCursor

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_SELECT_FOR_Modify"
                With .Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = strCompanyKey
                End With
            End With

            da.SelectCommand = cmdSQL

            ' Clearing first matters: if the fill throws, the table stays empty, and the second
            ' block reports no result instead of showing stale rows.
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
            If dtDataTable.Rows.Count > 0 Then

                ' Every row is copied onto the same controls, so if several rows come back, the
                ' last one wins.
                For Each drRow In dtDataTable.Rows
                    ' CompanyDiv codes A to D each select one radio button. An unknown code leaves
                    ' all four unchecked, which lfnSave then saves as an empty division.
                    rdoDivSchool.Checked = (drRow.Item("CompanyDiv") = "A")
                    rdoDivAcademy.Checked = (drRow.Item("CompanyDiv") = "B")
                    rdoDivCompany.Checked = (drRow.Item("CompanyDiv") = "C")
                    rdoDivPersonal.Checked = (drRow.Item("CompanyDiv") = "D")
                    txtCompanyNumber.Text = drRow.Item("CompanyNumber").ToString
                    txtTitle.Text = drRow.Item("CompanyTitle").ToString
                    txtName.Text = drRow.Item("CompanyName").ToString
                    txtZip.Text = drRow.Item("Zip").ToString
                    txtAddress1.Text = drRow.Item("Address1").ToString
                    txtAddress2.Text = drRow.Item("Address2").ToString
                    txtCondition.Text = drRow.Item("Condition").ToString
                    txtItem.Text = drRow.Item("Item").ToString
                    txtPhone.SetNumber = drRow.Item("Tel").ToString
                    txtFax.SetNumber = drRow.Item("Fax").ToString
                    txtHomePageURL.Text = drRow.Item("HomepageURL").ToString()
                    ' The bit column sets the corporation button directly and its negation sets
                    ' the private one, so one button of the pair ends up checked.
                    rdoCompanyType_Coporation.Checked = drRow.Item("CoporationTF")
                    rdoCompanyType_Private.Checked = Not CBool(drRow.Item("CoporationTF"))

                Next

                ' Marks the record as existing, so the next lfnSave sends @NewRegTF as False and
                ' updates the record instead of inserting it.
                isInsert = False
                lblPageTitle.Text = "학교·학원 정보"
                lblHelp1.Text = "에듀하이의 원활한 이용을 위해서 항상 최신 정보를 유지하여 주시기 바랍니다."

            Else

                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, VAR_COMPANY_KEY, "결과 없음")

            End If

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' 회사정보 저장
    ''' </summary>
    ''' <returns>저장 성공시 True</returns>
    ''' <remarks></remarks>
    Private Function lfnSave() As Boolean
        Dim strCreatedCompanyKey As String = "", strDiv As String = ""
        lfnSave = False

        Try

            ' Checked in order from A to D, so the last checked button would win; if none is
            ' checked, an empty string is sent.
            If rdoDivSchool.Checked Then strDiv = "A"
            If rdoDivAcademy.Checked Then strDiv = "B"
            If rdoDivCompany.Checked Then strDiv = "C"
            If rdoDivPersonal.Checked Then strDiv = "D"


            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_Company_INSERT"
                'Delete All Parameters 
                With .Parameters
                    .Clear()
                    ' One procedure serves both paths. @NewRegTF selects insert or update, and the
                    ' scalar result is a new key after an insert or a status number after an
                    ' update.
                    .Add("@NewRegTF", SqlDbType.Bit).Value = isInsert
                    .Add("@CompanyKey", SqlDbType.Char).Value = strCompanyKey
                    .Add("@UserID", SqlDbType.Char).Value = strUserID
                    .Add("@UserName", SqlDbType.Char).Value = strUserName
                    .Add("@Jumin", SqlDbType.Char).Value = strUserJumin
                    .Add("@CoporationTF", SqlDbType.Bit).Value = rdoCompanyType_Coporation.Checked
                    .Add("@CompanyTitle", SqlDbType.VarChar).Value = txtTitle.Text
                    .Add("@CompanyName", SqlDbType.VarChar).Value = txtName.Text
                    .Add("@CompanyNumber", SqlDbType.VarChar).Value = txtCompanyNumber.Text
                    .Add("@Zip", SqlDbType.VarChar).Value = txtZip.Text
                    .Add("@Address1", SqlDbType.VarChar).Value = txtAddress1.Text
                    .Add("@Address2", SqlDbType.VarChar).Value = txtAddress2.Text
                    .Add("@Condition", SqlDbType.VarChar).Value = txtCondition.Text
                    .Add("@Item", SqlDbType.VarChar).Value = txtItem.Text
                    ' Phone and fax are saved as digits only through fnGetOnlyNumber, while
                    ' loading fills them through SetNumber.
                    .Add("@Tel", SqlDbType.VarChar).Value = txtPhone.fnGetOnlyNumber
                    .Add("@Mobile", SqlDbType.VarChar).Value = strMobile
                    .Add("@Fax", SqlDbType.VarChar).Value = txtFax.fnGetOnlyNumber
                    .Add("@HomepageURL", SqlDbType.VarChar).Value = txtHomePageURL.Text
                    .Add("@Email", SqlDbType.VarChar).Value = strEmail
                    .Add("@CompanyDiv", SqlDbType.VarChar).Value = strDiv

                End With
            End With

            strConn.Open()

            ' If this call throws, the error is reported and the result stays empty, so the checks
            ' below return False.
            strCreatedCompanyKey = cmdSQL.ExecuteScalar

        Catch ex As Exception
            FUNC_REPORT.fnErrorReport(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' A numeric result is a status from the update path, not a key; success returns True and
        ' any other status is reported.
        If IsNumeric(strCreatedCompanyKey) Then
            'SP에서 수정성공(1) 수정실패(-1)을 리턴함
            If CInt(strCreatedCompanyKey) = 1 Then
                lfnSave = True
            Else
                FUNC_REPORT.fnErrorReport(Me.Text, cmdSQL.CommandText, strCreatedCompanyKey, "")
            End If
        Else
            ' A non-numeric, non-empty result is the new key. It is kept both here and in
            ' VAR_COMPANY_KEY, and isInsert is cleared so a second save updates the record just
            ' created.
            If strCreatedCompanyKey.Length > 0 Then
                'SP에서 키를 리턴함 => 등록성공
                isInsert = False
                VAR_COMPANY_KEY = strCreatedCompanyKey
                strCompanyKey = strCreatedCompanyKey
                lfnSave = True
            Else
                'SP에서 빈문자열("")을 리턴함 => 등록실패
                lfnSave = False
            End If
        End If

    End Function

    ''' <summary>
    ''' 화면 유효성 검사
    ''' </summary>
    ''' <returns>유효하면 True</returns>
    ''' <remarks></remarks>
    Function fnVelidateCheck() As Boolean
        Dim bolCheck As Boolean = True

        ' Only the title box is required; the other fields may be left blank.
        bolCheck = DF.fnValidTextBox(txtTitle, "상호(학원명)")
        If bolCheck = False Then Return False

        Return bolCheck


    End Function
    ''' <summary>
    ''' 회사정보 화면에서 데이터베이스로 정보 저장
    ''' </summary>
    ''' <returns>저장 성공하면 True</returns>
    ''' <remarks></remarks>
    Function fnSetSave() As Boolean
        ' Returns False without touching the database when validation fails. VAR_COMPANY_TEL
        ' changes only after a successful save, so a failed update that returns -1 leaves it as it
        ' was.
        fnSetSave = False

        If fnVelidateCheck() = False Then Exit Function

        If lfnSave() Then
            VAR_COMPANY_TEL = txtPhone.GetOnlyNumber
            fnSetSave = True
        End If

    End Function

    Private Sub ucCompanyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Default phone value for a new entry; fnUpdateInfo replaces it when an existing record is
        ' loaded.
        txtPhone.fnSetNumber = "02"

    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The zip dialog receives the shared connection. On OK, its address and zip fill the form
        ' and focus moves to the detail line; the dialog is disposed however it was closed.
        Dim AADDress As New NControlLibrary3.frmZip(strConn, "RaldeLin", "", "")

        If AADDress.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtAddress1.Text = AADDress.fnGetAddress
            txtZip.Text = AADDress.fnGetZip
            txtAddress2.Focus()
        End If
        AADDress.Dispose()

    End Sub

    ''' <summary>
    ''' Must be called before fnSetSave for the e-mail and mobile to be saved; fnUpdateInfo does not
    ''' load these values back.
    ''' </summary>
    Public Sub fnSetEmailMobile(ByVal Email As String, ByVal Mobile As String)
        strEmail = Email
        strMobile = Mobile
    End Sub
End Class
