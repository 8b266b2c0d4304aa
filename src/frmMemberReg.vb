''' <summary>
''' A dialog for creating or editing a member record, stored through SQL Server stored procedures.
''' The constructor takes the member index: zero means a new member, and a positive value means an
''' existing one. On load the combos are filled, and then either the existing member is read into
''' the controls or the server supplies a fresh school ID. On OK the input is validated, then saved,
''' then logged, and the form closes with an OK result; the saved index stays readable through
''' fnMemberIdx. All queries share one command, adapter, table and connection, so each method resets
''' the command type, text and parameters before it runs.
''' </summary>
Public Class frmMemberReg

    ' Private Method ===============================================================
    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_SELECT_For_Modify"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intIdx
            End With
            da.SelectCommand = cmdSQL
            ' The table is cleared before Fill so rows from an earlier call do not pile up; Fill
            ' opens and closes a closed connection by itself, so no explicit Open is needed here.
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            ' Errors are reported and not rethrown, so the second block still runs, usually
            ' finding an empty table and taking the no-result branch.
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' If the procedure returns more than one row, each row overwrites the controls and
                ' the last one wins.
                For Each Row As DataRow In dtDataTable.Rows
                    txtMemberName.Text = Row("MemberName").ToString

                    rdoSmsF.Checked = CBool(Row("SmsDenyTF"))
                    ' The two radio buttons always end up opposite, so exactly one is selected.
                    rdoSmsT.Checked = Not rdoSmsF.Checked
                    txtMobileMember.SetNumber = Row("MobileC").ToString
                    txtMobileParent.SetNumber = Row("MobileP").ToString
                    txtTel.SetNumber = Row("Tel").ToString
                    NControlLibrary3.DF.fnSetComboIdx(cboParentDiv, Row("MobileMemoP").ToString)

                    txtSchoolID.Text = Row("SchoolID").ToString
                    NControlLibrary3.DF.fnSetComboIdx(cboGrade, Row("GradeIdx").ToString)
                    txtNickName.Text = Row("NickName").ToString
                    txtMotherName.Text = Row("MotherName").ToString
                    txtFatherName.Text = Row("FatherName").ToString

                    NControlJumin1.fnSetJuminValue = CStr(Row("Jumin"))
                    ' The bit is mapped to the combo values "1" and "0"; lfnSave maps it back by
                    ' comparing the selected value with "1".
                    NControlLibrary3.DF.fnSetComboIdx(cboManTF, IIf(Row("ManTF") = True, "1", "0"))
                    txtSchoolName.Text = Row("SchoolName").ToString
                    '' 생일 관련 처리
                    NControlBirthday1.fnSetYear = Row("BrithYear")
                    NControlBirthday1.fnSetMonthDay = Row("BirthDay")
                    NControlBirthday1.fnSetSunTF = CBool(Row("BrithSunTF"))

                    NControlLibrary3.DF.fnSetComboIdx(cboSchoolDiv, Row("SchoolDiv").ToString)
                    NControlLibrary3.DF.fnSetComboIdx(cboSchoolGrade, Row("SchoolGrade").ToString)
                    NControlLibrary3.DF.fnSetComboIdx(cboSchoolClass, Row("SchoolClass").ToString)
                    txtSchoolNumber.Text = Row("SchoolNumber").ToString
                    txtCardNumber.Text = Row("RfCardNumber").ToString
                    ' The real card number has no control of its own, so it is kept in a field and
                    ' sent back unchanged on save unless the card dialog replaces it.
                    strRFCardNumberReal = Row("RfCardNumberReal").ToString

                    ' A null fingerprint index leaves intFingerIdx at its previous value, which is
                    ' 0 on a fresh form.
                    If Row("FingerPrintIdx") IsNot DBNull.Value Then
                        intFingerIdx = CInt(Row("FingerPrintIdx"))
                    End If

                    txtEmail.SetEmailAddress = Row("Email").ToString
                    txtZip.Text = Row("Zip").ToString
                    txtAddress1.Text = Row("Address1").ToString
                    txtAddress2.Text = Row("Address2").ToString

                    txtEtcMemo.Text = Row("EtcMemo").ToString

                Next
            Else
                ' No matching row is reported with the procedure name and the member index.
                fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(intIdx), "결과 없음")
            End If

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function lfnSave() As Boolean
        Dim rtnBool As Boolean = False

        ' valReturn stays 0 when the call throws, which the Select below treats as a failure with
        ' no extra report.
        Dim valReturn As Integer = 0
        Try

            Me.Cursor = Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Member_INSERT"
            With cmdSQL.Parameters
                .Clear()
                .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                .Add("@MemberIdx", SqlDbType.Int).Value = intIdx
                .Add("@MemberName", SqlDbType.VarChar).Value = txtMemberName.Text
                .Add("@SmsDenyTF", SqlDbType.Bit).Value = rdoSmsF.Checked
                .Add("@Tel", SqlDbType.VarChar).Value = txtTel.GetOnlyNumber
                .Add("@MobileC", SqlDbType.VarChar).Value = txtMobileMember.GetOnlyNumber
                .Add("@MobileP", SqlDbType.VarChar).Value = txtMobileParent.GetOnlyNumber
                .Add("@MobileMemoP", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboParentDiv)
                .Add("@SchoolID", SqlDbType.VarChar).Value = txtSchoolID.Text
                .Add("@GradeIdx", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboGrade)
                .Add("@NickName", SqlDbType.VarChar).Value = txtNickName.Text
                .Add("@MotherName", SqlDbType.VarChar).Value = txtMotherName.Text
                .Add("@FatherName", SqlDbType.VarChar).Value = txtFatherName.Text
                .Add("@Jumin", SqlDbType.VarChar).Value = NControlJumin1.fnGetJuminValue14
                .Add("@ManTF", SqlDbType.Bit).Value = NControlLibrary3.DF.fnComboData(cboManTF) = "1"
                .Add("@SchoolName", SqlDbType.VarChar).Value = txtSchoolName.Text
                .Add("@BrithYear", SqlDbType.SmallInt).Value = NControlBirthday1.fnGetYear
                .Add("@BirthDay", SqlDbType.VarChar).Value = NControlBirthday1.fnGetMonthDay
                .Add("@BrithSunTF", SqlDbType.Bit).Value = NControlBirthday1.fnGetSunTF
                .Add("@SchoolDiv", SqlDbType.VarChar).Value = NControlLibrary3.DF.fnComboData(cboSchoolDiv)
                ' When the school division is "A", grade, class and number are all sent as 0,
                ' matching the handler that disables those combos for "A".
                .Add("@SchoolGrade", SqlDbType.TinyInt).Value = _
                IIf(NControlLibrary3.DF.fnComboData(cboSchoolDiv) = "A", 0, NControlLibrary3.DF.fnComboData(cboSchoolGrade))
                .Add("@SchoolClass", SqlDbType.TinyInt).Value = _
                IIf(NControlLibrary3.DF.fnComboData(cboSchoolDiv) = "A", 0, NControlLibrary3.DF.fnComboData(cboSchoolClass))
                ' IIf evaluates both branches and returns Object, so for division "A" this
                ' parameter receives the integer 0, and otherwise the text of the box.
                .Add("@SchoolNumber", SqlDbType.VarChar).Value = IIf(NControlLibrary3.DF.fnComboData(cboSchoolDiv) = "A", 0, txtSchoolNumber.Text)

                .Add("@RfCardNumber", SqlDbType.VarChar).Value = txtCardNumber.Text
                .Add("@RfCardNumberReal", SqlDbType.VarChar).Value = strRFCardNumberReal

                .Add("@Email", SqlDbType.VarChar).Value = txtEmail.SetEmailAddress
                .Add("@Zip", SqlDbType.VarChar).Value = txtZip.Text
                .Add("@Address1", SqlDbType.VarChar).Value = txtAddress1.Text
                .Add("@Address2", SqlDbType.VarChar).Value = txtAddress2.Text
                .Add("@EtcMemo", SqlDbType.VarChar).Value = txtEtcMemo.Text

            End With

            strConn.Open()
            ' ExecuteScalar returns the first column of the first row, which is converted to the
            ' result code.
            valReturn = CInt(cmdSQL.ExecuteScalar)

        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            ' The connection is closed in Finally whether or not Open or the query succeeded.
            strConn.Close()
        End Try

        ' A positive result is the member index and replaces intIdx, e.g. a new form with intIdx 0
        ' that gets 57 back now holds 57 for fnMemberIdx. Zero returns False silently, and a
        ' negative code is reported.
        Select Case valReturn
            Case Is > 0
                rtnBool = True
                intIdx = valReturn
            Case 0
            Case Else
                fnErrorReport(Me.Text, cmdSQL.CommandText, CStr(valReturn), "")
        End Select

        Return rtnBool
    End Function

    ''' <summary>
    ''' The procedure returns the name of a member already holding the school ID in the school ID
    ''' box, or an empty value, given the company key and the current member index.
    ''' </summary>
    Private Function fnValidateSchoolId(ByVal strSchoolID As String) As Boolean
        Dim rtnBool As Boolean = False
        Dim val As String = ""
        Try
            Try
                Me.Cursor = Cursors.WaitCursor
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_Member_SELECT_FOR_SchoolID_Check"
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                    .Add("@MemberIdx", SqlDbType.Int).Value = intIdx
                    .Add("@SchoolID", SqlDbType.VarChar).Value = txtSchoolID.Text
                End With

                strConn.Open()
                ' When no row comes back, ExecuteScalar yields Nothing and ToString throws; the
                ' error is reported and val stays empty, so the ID counts as unused.
                val = cmdSQL.ExecuteScalar.ToString
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try

        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        ' A taken ID does not block the save outright: the user sees the holder's name and is
        ' asked whether to continue, and confirming returns True.
        If val.Length > 0 Then
            If fnMessageBox(CType(12, NControlLibrary3.DF.MessageType), val & "학생이 이미 사용중인 학번입니다. 계속 하시겠습니까?") Then
                rtnBool = True
            End If
        Else
            rtnBool = True
        End If

        Return rtnBool

    End Function

    ''' <summary>
    ''' Returns the school ID suggested by the server for a new member, or an empty string if the
    ''' query fails.
    ''' </summary>
    Private Function fnGetNewSchoolID() As String
        Dim val As String = ""
        Try
            Try
                Me.Cursor = Cursors.WaitCursor
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_Member_SELECT_FOR_New_SchoolID"
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@CompanyKey", SqlDbType.VarChar).Value = VAR_COMPANY_KEY
                End With

                strConn.Open()
                val = cmdSQL.ExecuteScalar.ToString
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try

        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Return val
    End Function

    ''' <summary>
    ''' The school ID check runs first and may show a confirmation prompt; the required-name check
    ''' runs only if that passes, and the first failure returns False.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim rtnBool As Boolean = True

        rtnBool = fnValidateSchoolId(txtNickName.Text)

        If rtnBool = False Then
            Return False
        End If

        rtnBool = NControlLibrary3.DF.fnValidTextBox(txtMemberName, "이름")

        If rtnBool = False Then
            Return False
        End If

        Return rtnBool

    End Function

    ' Form Event ===============================================================
    Public Sub New(ByVal inIdx As Object)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intIdx = inIdx
        ' isInsert is set once here and stays True after a successful insert, even though lfnSave
        ' then changes intIdx.
        isInsert = inIdx = 0
    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The combos are filled before any data is loaded, because fnSetComboIdx selects an
            ' item by its value among the items already present.
            Call fnSetComboMemberGrade(cboGrade, False)
            Call fnSetComboSchoolDiv(cboSchoolDiv, False)
            Call fnSetComboSchoolClass(cboSchoolClass, False)
            Call fnSetComboSchoolGrade(cboSchoolGrade, False)
            Call fnSetComboParentDiv(cboParentDiv, False)
            NControlLibrary3.DF.fnSetComboManTF(cboManTF, False)
            isFormLoadComplete = True
            ' An existing member is read into the controls; a new one gets a server-generated
            ' school ID.
            If intIdx > 0 Then
                Call lfnUpdateInfo()
            Else
                txtSchoolID.Text = fnGetNewSchoolID()
            End If
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub NControlJumin1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NControlJumin1.Leave
        ' Leaving the ID-number control copies the birth date taken from it into the birthday
        ' control, replacing whatever was entered there.
        NControlBirthday1.fnSetDate = NControlJumin1.fnGetBirthDate
    End Sub

    Private Sub cboSchoolDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSchoolDiv.SelectedIndexChanged
        ' Division "A" disables grade and class; any other division enables them and defaults an
        ' empty selection to "1".
        If NControlLibrary3.DF.fnComboData(cboSchoolDiv) = "A" Then
            cboSchoolGrade.Enabled = False
            cboSchoolClass.Enabled = False
        Else

            If NControlLibrary3.DF.fnComboData(cboSchoolGrade).ToString = "" Then
                NControlLibrary3.DF.fnSetComboIdx(cboSchoolGrade, "1")
            End If
            If NControlLibrary3.DF.fnComboData(cboSchoolClass).ToString = "" Then
                NControlLibrary3.DF.fnSetComboIdx(cboSchoolClass, "1")
            End If
            cboSchoolGrade.Enabled = True
            cboSchoolClass.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' btnChangeAttendCard_Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnChangeAttendCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeAttendCard.Click

        ' Changing the card needs a saved member index, so an unsaved new form does nothing here.
        If intIdx = 0 Then
            Exit Sub
        End If
        Dim joinFinger As New frmMemberRegRfCard(CStr(intIdx))
        ' The card numbers are taken only when the dialog returns OK, and they are stored on the
        ' next save.
        If joinFinger.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCardNumber.Text = joinFinger.fnGetCardNumber()
            strRFCardNumberReal = joinFinger.fnGetCardPineNumber()
        End If
    End Sub

    Private Sub btnAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' The address search runs as a page in the embedded browser; its result page is read
            ' in DocumentCompleted.
            WebBrowser1.ObjectForScripting = True
            WebBrowser1.Url = New Uri("http://www.school-service.example/SchoolService/Service/DaumAddress.asp")
        Catch ex As Exception
            fnErrorReport(Me.Text, ex)
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Only the final result page triggers reading, so intermediate pages are ignored; a
        ' missing element makes GetElementById return Nothing and the reported exception follows.
        If WebBrowser1.Document.Url.AbsolutePath = "/SchoolService/Service/DaumAddressEnd.asp" Then
            Dim dom As HtmlDocument = WebBrowser1.Document
            Try
                txtZip.Text = dom.GetElementById("ZipCode").GetAttribute("value")
                txtAddress1.Text = dom.GetElementById("Address").GetAttribute("value")
                txtAddress2.Focus()
            Catch ex As Exception
                fnErrorReport(Me.Text, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The button stays disabled while validating and saving so a second click cannot submit twice,
    ''' and it is re-enabled on every exit path.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '' 버튼 사용금지 처리, Busy 빔.
        btnOK.Enabled = False

        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If
        If lfnSave() Then
            ' The confirmation message appears only when an existing member was edited, while the
            ' work log records an insert or an update in both cases.
            If isInsert = False Then
                fnShowMsg(IIf(isInsert, mdCommonFunction.MessageList.MsgNewAdd, mdCommonFunction.MessageList.MsgModify))
            End If
            fnAddWorking(Me.Text, IIf(isInsert, WorkingLogDiv.Insert, WorkingLogDiv.Update), txtMemberName.Text)

            ' Setting DialogResult closes a form shown with ShowDialog, after which the caller can
            ' read fnMemberIdx.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        btnOK.Enabled = True

    End Sub

    ''' <summary>
    ''' After a successful insert this returns the new index taken from the save result.
    ''' </summary>
    Public Function fnMemberIdx() As Integer
        Return intIdx
    End Function

    Private strRFCardNumberReal As String = "" ' 출입 카드
    Private intFingerIdx As Integer = 0
End Class
